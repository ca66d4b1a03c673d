' Handles the order lines of the point-of-sale form: it loads a saved or temporary order, resets
' the form for a new order, adds scanned products to the main line grid or to the second grid
' (GridService), removes lines, and recomputes totals. loadEdit and ClearInfo bind the line lists
' of mTemp (or new empty lists) to grid and GridService. AddProduct and AddHangKM then append
' MPR_OrderDetail items to those bound lists. SubTotal turns the main grid's lines into line
' totals and passes on to SubTotalVAT_Dis. The methods share the form state mTemp, mObj, mbc,
' fEdit, idPhieuTam and f_CellUpdate, and each add must call LoadUnit before it reads
' GridUnit.DataSource.
#Region "Imports"
Imports TorbeVia.BLL
Imports TorbeVia.Ulti

Imports TorbeVia.Model

Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win

Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.Win.UltraWinGrid.ExcelExport
#End Region

Partial Public Class frmNewOrderPOS
    Inherits System.Windows.Forms.Form

#Region "Region_Load"
    ''' <summary>
    ''' Fills the form from an existing order. When isTemp is False it loads a saved order through
    ''' b.getInfo, locks the date fields and sets fEdit. When isTemp is True it loads a temporary
    ''' order through getInfotmp, keeps its ID in idPhieuTam, clears s_ID so the order is saved as a
    ''' new one, and stamps it with the server date. If either lookup returns Nothing, the method
    ''' exits and the form is left as it was.
    ''' </summary>
    Public Sub loadEdit(ByVal SID As String, ByVal isTemp As Boolean, Optional ByVal isNext As Boolean = False)
        Security()

        If Not isTemp Then
            Dim mInfo As MLS_Order = b.getInfo(SID, True, isNext)
            If mInfo Is Nothing Then Exit Sub
            mTemp = mInfo
            sttPhieuXBH = mTemp.i_IDSort
            chNgayLap.Enabled = False
            dtOrderDate.Enabled = False
            mOLD = mTemp
            EnableInfoObject(False)
            fEdit = True
        Else
            ' An empty idPhieuTam with lines in the grid means the current order did not come from
            ' a temporary order. Answering Yes runs Payment and abandons the load, so the
            ' requested order is not shown.
            If idPhieuTam = "" AndAlso grid.Rows.Count > 0 Then
                If ShowMsgYesNo(m_MsgAskSAveBeforeChange, m_MsgCaption) = Windows.Forms.DialogResult.Yes Then
                    Payment()
                    Exit Sub
                End If
            End If

            Dim mTmpInfo As MLS_Order = b.getInfotmp(SID, isNext)
            If mTmpInfo Is Nothing Then Exit Sub
            mTemp = mTmpInfo
            sttPhieuTam = mTemp.i_IDSort
            idPhieuTam = mTemp.s_ID
            mTemp.dt_OrderDate = ngayserver()
            mTemp.s_ID = ""

            ' An object ID of "kvl", in any case, is cleared. The check at the object lookup below
            ' also refuses "kvl", so it is never shown as a real customer.
            If mTemp.s_ObjectID.ToLower = "kvl" Then
                mTemp.s_ObjectID = ""
            End If

        End If

        ' Combos are loaded here only when fPageLoad is False.
        If Not fPageLoad Then
            LoadCombo()
        End If

        txtNum.Text = mTemp.s_Order_ID

        ' setInfoObject runs only for a found object with a real ID. Otherwise ClearObject runs,
        ' which also re-enables the object fields that were disabled above for a saved order.
        mObj = bob.getInfo(mTemp.s_ObjectID, False)
        If Not mObj Is Nothing AndAlso mObj.s_ID <> "" AndAlso mObj.s_ID.ToLower <> "kvl" Then
            setInfoObject(mObj)
        Else
            ClearObject()
        End If

        If Not mTemp.MaThe = "" Then
            txtCardNo.Text = mTemp.MaThe
        End If

        dtOrderDate.Value = mTemp.dt_OrderDate

        txtCreator.Text = mTemp.s_Creator
        txtEditor.Text = mTemp.s_Editor
        txtDateCreate.Text = mTemp.dt_Create.ToString("dd/MM/yyyy hh:mm tt")
        txtDateEdit.Text = mTemp.dt_Edit.ToString("dd/MM/yyyy hh:mm tt")

        ' An f_VAT of -1 selects the first tax entry instead of a rate value.
        If mTemp.f_VAT = -1 Then
            cboTax.SelectedIndex = 0
        Else
            cboTax.Value = mTemp.f_VAT
        End If

        txtTotalDiscount.Text = Format(Convert.ToDouble(mTemp.m_OrderTotalDiscount), m_strFormatCur)
        txtTotalTax.Text = Format(Convert.ToDouble(mTemp.m_VAT), m_strFormatCur)

        ' Convert.ToInt32 rounds, so the values differ only when m_Per has a fraction. For
        ' example, 12.5 becomes 12 and the discount is shown as the percentage f_Per with iLockDis
        ' = 1. A whole amount such as 50000 stays equal and is shown in txtMPercent with iLockDis
        ' = 0.
        Dim chperc As Integer = Convert.ToInt32(mTemp.m_Per)
        If chperc <> mTemp.m_Per Then
            iLockDis = 1
            txtPercent.Text = mTemp.f_Per
        Else
            iLockDis = 0
            txtMPercent.Text = Format(mTemp.m_Per, m_strFormatCur)
        End If

        txtEndTotal.Text = Format(Convert.ToDouble(mTemp.m_Ordertotal), m_strFormatCur)

        txtNote.Text = mTemp.s_Note
        txtAddress.Text = mTemp.s_DeliverableAddresss 'Adress cong ty 

        ' The grids are bound to mTemp's own lists, so grid edits land in arrDetail and
        ' arrService. SubTotal at the end recomputes the totals from them.
        grid.DataSource = mTemp.arrDetail
        grid.Rows.Refresh(RefreshRow.ReloadData)

        GridService.DataSource = mTemp.arrService
        GridService.Rows.Refresh(RefreshRow.ReloadData)

        chisTemp.Checked = mTemp.isTemp
        txtBarcode.Focus()

        SubTotal()
    End Sub

    ''' <summary>
    ''' Resets the form to a blank new order. It builds a new MLS_Order with the system currency and
    ''' its exchange rate, the server date, and a fresh number. It also gives both grids new empty
    ''' lists for AddProduct and AddHangKM to append to, and clears mOLD and mObj.
    ''' </summary>
    Private Sub ClearInfo()
        f_KeyDiscount = False
        fEdit = False
        isConfirm = False
        mObj = Nothing
        mTemp = New MLS_Order()

        mTemp.CurrPayment = m_SysCur
        mTemp.m_Exchange = getExchangeCurr(m_SysCur)
        mTemp.dt_OrderDate = ngayserver()
        dtOrderDate.Value = mTemp.dt_OrderDate

        ' getNumberID is given the order date, and its first two parts are joined with a hyphen to
        ' form the order number.
        Dim arr() As String = clsp.getNumberID(BPublic.TypeNumber.Order, mTemp.dt_OrderDate)
        mTemp.s_Order_ID = arr(0) & "-" & arr(1)

        txtNum.Text = mTemp.s_Order_ID

        grid.DataSource = New List(Of MPR_OrderDetail)()
        GroupBottom2.Text = ""

        chQuetThe.Checked = False
        GridService.DataSource = New List(Of MPR_OrderDetail)()
        GroupBottom1.Text = ""

        lblTitle.Text = "PHIẾU XUẤT HÀNG"
        ClearObject()


        cboTax.SelectedIndex = 0
        txtTotalDiscount.Text = 0
        txtTotalTax.Text = 0
        txtPercent.Text = 0
        txtMPercent.Text = 0

        txtEndTotal.Text = 0
        txtQuantity.Text = 1


        txtNote.Text = ""
        txtCreator.Text = m_UIDLogin
        txtEditor.Text = ""

        txtDateCreate.Text = dtOrderDate.Value.ToString("dd/MM/yyyy hh:mm tt")
        txtDateEdit.Text = ""
        chisTemp.Checked = False
        txtBarcode.Focus()

        mOLD = Nothing

        ' Sends the closing greeting to the customer display.
        OutCustomerDisplay("     Xin cam on" & vbCrLf & "     Hen gap lai")
    End Sub

    ''' <summary>
    ''' Re-enables and empties the customer fields, including the card number, so a new customer can
    ''' be typed in.
    ''' </summary>
    Private Sub ClearObject()
        EnableInfoObject(True)
        txtObject.Enabled = True
        txtAddress.Enabled = True
        txtPhone.Enabled = True

        txtObject.Clear()
        txtAddress.Clear()
        txtCard.Clear()
        txtPhone.Clear()
        txtCardNo.Text = ""
    End Sub

#End Region

#Region "Thêm hàng vào - AddProduct"

    ''' <summary>
    ''' Adds one product line to the main grid and returns False when the product code is not found.
    ''' A price of -1 means the product's unit price is used. A unit-specific price from GridUnit
    ''' can still replace it.
    ''' </summary>
    Private Function AddProduct(ByVal ProID As String, ByVal Qty As Double, ByVal price As Double) As Boolean
        Dim mlist As IList(Of MPR_OrderDetail) = grid.DataSource

        ' This decodes a weighing-scale barcode. When the code starts with the kytunhandien
        ' prefix, its first sokytumahang characters are the product code and the next kytusoluong
        ' characters are the quantity divided by Quidoisoluong. For example, with lengths 7 and 5
        ' and a divisor of 1000, "2012345"+"01250" gives product "2012345" and Qty 1.25. A
        ' non-numeric quantity part or a divisor of 0 leaves the code and Qty unchanged.
        If mbc.Candientu Then
            Dim X As String = ProID
            If X.Length >= mbc.sokytumahang + mbc.kytusoluong AndAlso X.Length >= mbc.kytunhandien.Length Then
                Dim ktm As String = X.Substring(0, mbc.kytunhandien.Length)
                If ktm.ToLower = mbc.kytunhandien.ToLower Then
                    Dim ProID1 As String = X.Substring(0, mbc.sokytumahang)
                    Dim Soluong As String = X.Substring(mbc.sokytumahang, mbc.kytusoluong)
                    If IsNumeric(Soluong) AndAlso mbc.Quidoisoluong > 0 Then
                        Qty = Soluong / mbc.Quidoisoluong
                        ProID = ProID1
                    End If
                End If
            End If
        End If

        ' A quantity of 0 (the default from callers, or a decoded zero) becomes 1.
        If Qty = 0 Then Qty = 1
        Dim mProduct As MProduct = bPro.getInfo(ProID, False)
        ' The lookup result is read directly, and an empty s_ID means the product was not found.
        If mProduct.s_ID = "" Then Return False

        Dim DetailProduct As New MPR_OrderDetail()
        DetailProduct.Xoa = ""
        DetailProduct.s_Product_ID = mProduct.s_ID
        DetailProduct.Product_IDchar = mProduct.s_Product_ID
        DetailProduct.Product_Name = mProduct.s_Name

        If price = -1 Then
            price = Convert.ToDouble(mProduct.m_UnitPrice)
            DetailProduct.f_Discount = mProduct.f_Discount
            DetailProduct.f_Discount2 = mProduct.f_Discount2
        End If

        ' The first GridUnit row for the product sets the unit. Its Giaban is used when it is
        ' nonzero; otherwise the price is the base price times the conversion. For example, a
        ' price of 10000 with f_ConvertedQuantity 12 and Giaban 0 gives 120000. With no matching
        ' row, the product's own unit is used with conversion 1.
        LoadUnit(mProduct.s_ID)

        Dim dtUnit As DataTable = GridUnit.DataSource
        Dim fp As Boolean = False
        Dim s_Unit_ID As String = DetailProduct.s_Unit
        If Not dtUnit Is Nothing Then
            Dim dvU() As DataRow = dtUnit.Select("s_Product_ID='" & mProduct.s_ID.ToString.Replace("'", "''") & "'")
            If dvU.Length > 0 Then
                s_Unit_ID = dvU(0).Item("s_ID").ToString
                DetailProduct.s_Unit = IsNull(dvU(0).Item("s_Unit"), "")
                DetailProduct.f_Convert = IsNull(dvU(0).Item("f_ConvertedQuantity"), 0)
                If IsNull(dvU(0).Item("Giaban"), 0) <> 0 Then
                    DetailProduct.m_Price = dvU(0).Item("Giaban")
                Else
                    DetailProduct.m_Price = price * DetailProduct.f_Convert
                End If
            Else
                DetailProduct.s_Unit = mProduct.s_Unit
                DetailProduct.f_Convert = 1
                DetailProduct.m_Price = price
            End If
            If dtUnit.Rows.Count > 1 Then
                fp = True
            End If
        End If

        DetailProduct.s_Unit_ID = s_Unit_ID

        ' The customer's product discount replaces the product discount when it is nonzero. This
        ' is set before the merge check so matching compares the discount the line would really
        ' get.
        DetailProduct.f_Discount = mProduct.f_Discount
        If Not mObj Is Nothing AndAlso mObj.s_ID <> "" AndAlso mObj.f_DiscountProduct <> 0 Then
            DetailProduct.f_Discount = mObj.f_DiscountProduct
        End If

        'Check Update List 
        If mbc.isSumQty Then
            ' When isSumQty is on, Qty is added to f_Quantity on the first existing line with the
            ' same product, price, both percent discounts and m_Discount, and no new line is
            ' added. A different unit price or discount gives a separate line.
            Dim flag As Boolean = False
            Dim i As Integer = 0
            For Each it As MPR_OrderDetail In mlist
                If it.s_Product_ID = DetailProduct.s_Product_ID AndAlso it.m_Price = DetailProduct.m_Price _
                    AndAlso it.f_Discount = DetailProduct.f_Discount AndAlso it.f_Discount2 = DetailProduct.f_Discount2 _
                    AndAlso it.m_Discount = DetailProduct.m_Discount Then
                    Dim itNew As MPR_OrderDetail = it
                    itNew.f_Quantity += Qty
                    flag = True
                    Exit For
                End If
                i += 1
            Next
            If flag Then
                grid.Rows.Refresh(RefreshRow.ReloadData)
                SubTotal()
                Return True
            End If
        End If

        Dim s_Store_ID As String = ""
        Dim storeName As String = ""
        If Not cboStore.Value Is Nothing Then
            s_Store_ID = cboStore.Value
            storeName = cboStore.Text
        End If

        DetailProduct.f_Quantity = Qty
        DetailProduct.f_Discount = mProduct.f_Discount

        If Not mObj Is Nothing AndAlso mObj.s_ID <> "" AndAlso mObj.f_DiscountProduct <> 0 Then
            DetailProduct.f_Discount = mObj.f_DiscountProduct
        End If
        DetailProduct.s_Store_ID = s_Store_ID
        DetailProduct.StoreName = storeName
        ' Ordinals are 1-based positions in the list. RemoveProduct renumbers them after a delete.
        DetailProduct.i_Ordinal = mlist.Count + 1
        ' m_OriPrice keeps the price the line was added with, whatever later edits do to m_Price.
        DetailProduct.m_OriPrice = DetailProduct.m_Price
        DetailProduct.m_Total = DetailProduct.f_Quantity * Convert.ToDouble(DetailProduct.m_Price)

        Dim price1 As Double = Convert.ToDouble(DetailProduct.m_Price)

        mlist.Add(DetailProduct)
        grid.Rows.Refresh(RefreshRow.ReloadData)
        grid.DisplayLayout.RowScrollRegions(0).Scroll(RowScrollAction.LastRow)

        ' False is passed to SubTotal, which forwards it to SubTotalVAT_Dis. The customer display
        ' is then given this line's price.
        SubTotal(False)
        OutCustomerDisplayPrice(price1)
        Return True
    End Function
    ''' <summary>
    ''' Adds a zero-priced line to GridService and returns False when the product is not found. It
    ''' decodes scale barcodes like AddProduct. It always merges with an existing row of the same
    ''' product and unit, whatever isSumQty is. It does not call SubTotal, and SubTotal reads only
    ''' the main grid, so these lines do not change the totals.
    ''' </summary>
    Private Function AddHangKM(ByVal ProID As String, ByVal Qty As Double) As Boolean
        Dim mlist As IList(Of MPR_OrderDetail) = GridService.DataSource

        If mbc.Candientu Then
            Dim X As String = ProID
            If X.Length >= mbc.sokytumahang + mbc.kytusoluong AndAlso X.Length >= mbc.kytunhandien.Length Then
                Dim ktm As String = X.Substring(0, mbc.kytunhandien.Length)
                If ktm.ToLower = mbc.kytunhandien.ToLower Then
                    Dim ProID1 As String = X.Substring(0, mbc.sokytumahang)
                    Dim Soluong As String = X.Substring(mbc.sokytumahang, mbc.kytusoluong)
                    If IsNumeric(Soluong) AndAlso mbc.Quidoisoluong > 0 Then
                        Qty = Soluong / mbc.Quidoisoluong
                        ProID = ProID1
                    End If
                End If
            End If
        End If

        If Qty = 0 Then Qty = 1
        Dim mProduct As MProduct = bPro.getInfo(ProID, False)
        If mProduct.s_ID = "" Then Return False

        Dim s_Store_ID As String = ""
        Dim storeName As String = ""
        If Not cboStore.Value Is Nothing Then
            s_Store_ID = cboStore.Value
            storeName = cboStore.Text
        End If

        Dim DetailProduct As New MPR_OrderDetail()
        DetailProduct.Xoa = ""
        DetailProduct.s_Product_ID = mProduct.s_ID
        DetailProduct.Product_IDchar = mProduct.s_Product_ID
        DetailProduct.Product_Name = mProduct.s_Name

        LoadUnit(mProduct.s_ID)

        Dim dtUnit As DataTable = GridUnit.DataSource
        Dim fp As Boolean = False
        Dim s_Unit_ID As String = ""

        If Not dtUnit Is Nothing Then
            Dim dvU() As DataRow = dtUnit.Select("s_Product_ID='" & mProduct.s_ID.ToString.Replace("'", "''") & "'")
            If dvU.Length > 0 Then
                s_Unit_ID = dvU(0).Item("s_ID").ToString
                DetailProduct.s_Unit = IsNull(dvU(0).Item("s_Unit"), "")
                DetailProduct.f_Convert = IsNull(dvU(0).Item("f_ConvertedQuantity"), 0)

                DetailProduct.m_Price = 0
            Else
                DetailProduct.s_Unit = mProduct.s_Unit
                DetailProduct.f_Convert = 1
                DetailProduct.m_Price = 0
            End If
            If dtUnit.Rows.Count > 1 Then
                fp = True
            End If
        End If
        ' Without a unit row, the unit name is used as the unit ID.
        If s_Unit_ID = "" Then s_Unit_ID = DetailProduct.s_Unit
        DetailProduct.s_Unit_ID = s_Unit_ID

        ' Matching is done on the grid cells rather than the list. A matched row gets the added
        ' quantity and becomes active.
        For Each gridrow As UltraGridRow In GridService.Rows
            If gridrow.Cells("s_Product_ID").Value.ToString = mProduct.s_ID AndAlso gridrow.Cells("s_Unit").Value.ToString = DetailProduct.s_Unit Then
                gridrow.Cells("f_Quantity").Value += Qty
                gridrow.Activated = True
                Return True
            End If
        Next

        DetailProduct.f_Quantity = Qty
        DetailProduct.f_Discount = mProduct.f_Discount
        DetailProduct.s_Store_ID = s_Store_ID
        DetailProduct.StoreName = storeName
        DetailProduct.i_Ordinal = mlist.Count + 1
        DetailProduct.m_OriPrice = 0
        DetailProduct.m_Total = 0

        mlist.Add(DetailProduct)
        GridService.Rows.Refresh(RefreshRow.ReloadData)

        Return True
    End Function

    ''' <summary>
    ''' Activates the given column (f_Quantity by default) on the last row and selects its text in
    ''' edit mode, so typing replaces the value. Any error is swallowed, such as indexing row -1 on
    ''' an empty grid.
    ''' </summary>
    Private Sub FocusGrid(Optional ByVal colName As String = "")
        Try
            grid.DisplayLayout.RowScrollRegions(0).Scroll(RowScrollAction.LastRow)

            If colName = "" Then colName = "f_Quantity"
            grid.Focus()

            grid.Rows(grid.Rows.Count - 1).Activated = True
            grid.Rows(grid.Rows.Count - 1).Cells(colName).Activated = True
            grid.Rows(grid.Rows.Count - 1).Cells(colName).Selected = True
            grid.PerformAction(UltraGridAction.EnterEditMode)
            If grid.ActiveCell.CanEnterEditMode Then
                grid.Rows(grid.Rows.Count - 1).Cells(colName).IsInEditMode = True
                grid.Rows(grid.Rows.Count - 1).Cells(colName).SelectAll()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same as FocusGrid for GridService. Here edit mode is entered only when the active cell
    ''' allows it, and scrolling happens last.
    ''' </summary>
    Private Sub FocusGridKM(ByVal colName As String)
        Try
            If colName = "" Then colName = "f_Quantity"
            GridService.Focus()
            GridService.Rows(GridService.Rows.Count - 1).Activated = True
            GridService.Rows(GridService.Rows.Count - 1).Cells(colName).Activated = True
            GridService.Rows(GridService.Rows.Count - 1).Cells(colName).Selected = True
            If GridService.ActiveCell.CanEnterEditMode Then
                GridService.PerformAction(UltraGridAction.EnterEditMode)
                GridService.Rows(GridService.Rows.Count - 1).Cells(colName).IsInEditMode = True
                GridService.Rows(GridService.Rows.Count - 1).Cells(colName).SelectAll()
            End If
            GridService.DisplayLayout.RowScrollRegions(0).Scroll(RowScrollAction.LastRow)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the active main-grid row without a confirmation prompt, then renumbers the remaining
    ''' lines. For example, removing the second of three leaves ordinals 1 and 2. Units and totals
    ''' are recounted afterwards.
    ''' </summary>
    Private Sub RemoveProduct()
        Dim row As UltraGridRow = grid.ActiveRow
        If row Is Nothing Then
            Return
        Else
            If row.Index = -1 Then Return
            row.Delete(False)
            Dim mlist As IList(Of MPR_OrderDetail) = grid.DataSource
            Dim item As MPR_OrderDetail
            Dim i As Integer = 0
            While i < mlist.Count
                item = mlist(i)
                item.i_Ordinal = i + 1
                i += 1
            End While
            Dim unit As Double = 0
            If grid.Rows.Count > 0 Then
                For i = 0 To grid.Rows.Count - 1
                    unit += grid.Rows(i).Cells("f_Quantity").Value
                Next
                grid.Rows(0).Selected = True
            End If
            ' SubTotal rewrites this same label just after, from the bound list.
            GroupBottom1.Text = "Tổng số đơn vị hàng: " & unit
            SubTotal()
        End If
    End Sub

#End Region

#Region "Region_Thàng Tiền "

    ''' <summary>
    ''' Recomputes every main-grid line total and the goods total. The line total is quantity ×
    ''' (m_Price − m_Discount) × (1 − f_Discount/100) × (1 − f_Discount2/100). For example, 2 ×
    ''' (50000 − 5000) × 0.9 × 0.95 = 76950. f_CellUpdate is False while the totals are rewritten
    ''' and True afterwards.
    ''' </summary>
    Private Sub SubTotal(Optional ByVal Outdisplay As Boolean = True)
        f_CellUpdate = False
        Dim TMHang As Double = 0

        Dim unit As Double = 0
        ' UpdateData commits any pending cell edit to the bound list before it is read, so a
        ' quantity being typed is counted.
        grid.UpdateData()
        Dim mlistDetail As IList(Of MPR_OrderDetail) = grid.DataSource
        If Not mlistDetail Is Nothing Then
            For Each detail As MPR_OrderDetail In mlistDetail
                detail.m_Total = detail.f_Quantity * Convert.ToDouble(detail.m_Price - detail.m_Discount) * (1 - detail.f_Discount / 100) * (1 - detail.f_Discount2 / 100)
                TMHang += Convert.ToDouble(detail.m_Total)
                unit += detail.f_Quantity
            Next
            grid.Rows.Refresh(RefreshRow.ReloadData)
        End If
        GroupBottom1.Text = "Tổng số đơn vị hàng: " & unit
        ' The goods total is written to txtTotalDiscount and then handed on to SubTotalVAT_Dis.
        txtTotalDiscount.Text = Format(TMHang, m_strFormatCur)
        SubTotalVAT_Dis(Outdisplay)

        f_CellUpdate = True
        ' The quantity box is reset to 1 for the next scan.
        txtQuantity.Text = 1
    End Sub

#End Region

End Class
