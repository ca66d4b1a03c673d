' Manages the product lines of a supplier return order shown in the grid. AddProduct checks that a
' supplier and a store are chosen and that the quantity can be returned, then builds a line with
' its unit and price and either merges it into a matching line or appends it to the list bound to
' the grid. SubTotal recomputes line totals and the header figures after each change.
' LoadInfoFromHQ fills the header from a downloaded DataSet and then either updates the quantities
' of existing lines or rebuilds the lines through AddProduct. CheckCloseBook tests the order dates
' against closed periods.
Imports TorbeVia.Ulti
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports System.Runtime.InteropServices.Marshal
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Shared
Imports Infragistics.Win.Printing
Imports Infragistics.Win.UltraWinTabControl

Partial Public Class frmNewOrderReturns
    Inherits System.Windows.Forms.Form

#Region "Function-Sub"

    ''' <summary>
    ''' Price is used only in two cases: when a unit row is found with IsImport set and Price above
    ''' 0, or when no unit row is found and Price is neither 0 nor -1. Otherwise the product's
    ''' purchase price is kept, scaled by the unit's conversion when a unit row exists.
    ''' </summary>
    Public Sub AddProduct(ByVal Product_ID As String, ByVal Qty As Double, ByVal Price As Double, ByVal IsSubTotal As Boolean, ByVal IsFocusQty As Boolean, Optional ByVal unit As String = "", Optional ByVal f_Dis As Double = 0, Optional ByVal m_Dis As Double = 0, Optional ByVal Note As String = "", Optional ByVal IsImport As Boolean = False)
        If cboObject.Value Is Nothing Then
            ShowMsgMultiLang("Chọn nhà cung cấp cần trả hàng", 1223)
            cboObject.Focus()
            Exit Sub
        End If
        If cboStore.Value Is Nothing Then
            ShowMsgMultiLang("Chọn kho hàng", 427)
            cboStore.Focus()
            Exit Sub
        End If

        Dim p As MProduct = bPro.getInfo(Product_ID, False)

        ' An empty s_ID means the product was not found, and the method exits without a message.
        If p.s_ID = "" Then
            Exit Sub
        End If
        If Not p.b_Visible Then
            ShowMsg("Mặt hàng [" & p.s_Product_ID & "] không có hiệu lực", m_MsgCaption)
            Exit Sub
        End If
        Dim ErrMessage As String = ""
        ' Ktra trước xem có đủ số lượng ko mới cho save
        If chSelectImport.Checked = True Then
            If cboImport.Value Is Nothing Then
                ShowMsgMultiLang("Chọn chứng từ nhập", 597)
                cboImport.Focus()
                Exit Sub
            Else
                ' With an import document selected, the requested quantity is checked against that
                ' document.
                If b.CheckProductReturn(ErrMessage, CStr(cboImport.Value), p.s_ID, txtSID.Text, Qty, CStr(cboStore.Value)) = False Then
                    ShowMsg(ErrMessage, m_MsgCaption)
                    Exit Sub
                End If
            End If
        Else
            ' Without an import document, the check uses the supplier, order date, store and
            ' m_b_isCheckBeforeTurnOut instead.
            If b.CheckProductReturn(ErrMessage, txtSID.Text, p.s_ID, Qty, CStr(cboObject.Value), dtOrderDate.Value, CStr(cboStore.Value), m_b_isCheckBeforeTurnOut) = False Then
                ShowMsg(ErrMessage, m_MsgCaption)
                Exit Sub
            End If
        End If

        Dim pd As New MPR_OrderDetailReturns

        ' The grid's DataSource is the list that is edited directly, so a new list is bound first
        ' if the grid is empty.
        Dim Data As IList(Of MPR_OrderDetailReturns) = CType(grid.DataSource, IList(Of MPR_OrderDetailReturns))

        If Data Is Nothing Then
            Data = New List(Of MPR_OrderDetailReturns)()
            grid.DataSource = Data
        End If
        Dim i As Integer = 0

        ' The ordinal continues the sequence, so with 3 existing lines the new one gets 4.
        pd.i_Ordinal = Data.Count + 1

        i = Data.Count + 1
        pd.s_Product_ID = p.s_ID
        pd.Product_IDchar = p.s_Product_ID
        pd.Product_Name = p.s_Name
        pd.s_Specification = p.s_Specification
        pd.s_Quantification = p.s_Quantification
        pd.s_Color = p.s_Color
        pd.i_Grossweight = p.i_Grossweight
        pd.i_Netweight = p.i_Netweight
        pd.f_QD1 = 0
        pd.f_QD2 = 0
        pd.f_QD3 = 0
        pd.f_QD4 = 0
        pd.f_QD5 = 0
        pd.f_taxVAT = p.f_taxVAT
        pd.f_Quantity = Qty
        pd.f_Discount = 0
        pd.s_Store_ID = CStr(cboStore.Value)

        pd.s_Unit = p.s_Unit
        pd.f_Convert = 1

        pd.m_Price = p.m_UnitPurchase
        Dim dtU As DataTable = bPro.getListUnitImport("", "", p.s_ID)
        Dim drs As DataRow()
        drs = Nothing
        If unit = "" Then
            ' Single quotes are doubled to escape them in the DataTable.Select filter. Sorting on
            ' b_DefaultImport descending puts the default import unit first, and that unit is
            ' taken when no unit was given.
            drs = dtU.Select("s_Product_ID='" & p.s_ID.Replace("'", "''") & "'", "b_DefaultImport desc")
        Else
            drs = dtU.Select("s_Product_ID='" & p.s_ID.Replace("'", "''") & "' AND s_Unit='" & unit.Replace("'", "''") & "'", "b_DefaultImport desc")
        End If
        If drs.Length > 0 Then
            pd.s_Unit = CStr(drs(0)("s_Unit"))
            pd.f_Convert = CDbl(drs(0)("f_ConvertedQuantity"))
            If IsImport AndAlso Price > 0 Then
                pd.m_Price = Price
            Else
                ' For example, a purchase price of 10 with f_ConvertedQuantity 12 gives a line
                ' price of 120.
                pd.m_Price = pd.m_Price * pd.f_Convert
            End If

        Else
            If Price <> 0 AndAlso Price <> -1 Then
                pd.m_Price = Price
            End If
        End If

        If mbc.isSumQty Then
            Dim d As Boolean = False
            For Each pop In Data
                ' A line merges only when product, unit, both discounts and price all match, so
                ' the same product at another price becomes a separate line.
                If pop.s_Product_ID = pd.s_Product_ID AndAlso pop.s_Unit = pd.s_Unit AndAlso pop.f_Discount = pd.f_Discount AndAlso pop.m_Discount = pd.m_Discount AndAlso pop.m_Price = pd.m_Price Then

                    pop.f_Quantity += Qty
                    d = True
                    Exit For
                End If
            Next
            ' On the merge path the existing line's m_Total is recomputed only if IsSubTotal is
            ' set, and IsFocusQty is not applied.
            If d = True Then
                Grid.Rows.Refresh(UltraWinGrid.RefreshRow.ReloadData)
                If IsSubTotal Then SubTotal()
                Exit Sub
            End If
        End If
        ' This is the undiscounted total; SubTotal later applies the discounts.
        pd.m_Total = pd.f_Quantity * pd.m_Price
        ' Thêm dữ liệu vào đây
        pd.s_Note = Note
        Data.Add(pd)

        Grid.Rows.Refresh(UltraWinGrid.RefreshRow.ReloadData)
        If IsSubTotal Then SubTotal()
        If IsFocusQty Then FocusQuantityGrid()
    End Sub

    Private Sub FocusQuantityGrid()
        Try
            grid.Focus()
            ' The newly added line is the last row. Any error, such as an empty grid, is swallowed
            ' by the empty Catch.
            grid.Rows(grid.Rows.Count - 1).Activated = True
            grid.Rows(grid.Rows.Count - 1).Cells("f_Quantity").Activated = True
            grid.Rows(grid.Rows.Count - 1).Cells("f_Quantity").Selected = True

            If grid.ActiveCell.CanEnterEditMode Then
                grid.PerformAction(UltraGridAction.EnterEditMode)
                grid.Rows(grid.Rows.Count - 1).Cells("f_Quantity").IsInEditMode = True
                grid.Rows(grid.Rows.Count - 1).Cells("f_Quantity").SelectAll()
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub CountQuatityProduct()
        Dim i As Double = 0
        For j As Integer = 0 To grid.Rows.Count - 1
            ' Cell values are summed through implicit conversion to Double.
            i += grid.Rows(j).Cells("f_Quantity").Value
        Next
        If grid.Rows.Count > 0 Then grid.Rows(0).Selected = True
        LabelCount.Visible = True
        LabelCount.Text = TextMultiLang(m_Lang, "Tổng số đơn vị hàng", 295) & ": " & CStr(i)
    End Sub

    Private Sub SubTotal()
        ' f_CellUpdate is cleared while line values are rewritten and set back to True at the end.
        f_CellUpdate = False

        Dim t As Double = 0
        Dim q As Double = 0
        ' UpdateData commits pending grid edits, so the loop reads the values the user typed.
        grid.UpdateData()

        Dim data As IList(Of MPR_OrderDetailReturns) = CType(grid.DataSource, IList(Of MPR_OrderDetailReturns))
        If Not data Is Nothing Then
            For Each d As MPR_OrderDetailReturns In data
                d.m_Price = CDbl(Format(d.m_Price, FormatPrice))
                d.f_Quantity = Format(d.f_Quantity, m_strFormatNum)
                d.m_Discount = CDbl(Format(d.m_Discount, formatPrice))
                ' Example: quantity 2, price 100, m_Discount 10, f_Discount 5 and f_Discount2 0
                ' give 2 × 90 × 0.95 = 171. Each value is rounded through its display format
                ' first.
                d.m_Total = CDbl(Format(d.f_Quantity * (d.m_Price - d.m_Discount) * (1 - d.f_Discount / 100) * (1 - d.f_Discount2 / 100), formatTotalRow))
                t += d.m_Total
                q += d.f_Quantity
            Next
            grid.Rows.Refresh(UltraWinGrid.RefreshRow.ReloadData)
        End If
        ' The sum of the line totals goes into txtTotalDiscount before SubTotalVAT_Dis derives the
        ' remaining figures.
        txtTotalDiscount.Text = Format(t, formatTotal)
        SubTotalVAT_Dis()
        LabelCount.Visible = True
        LabelCount.Text = TextMultiLang(m_Lang, "Tổng số lượng hàng", 1497) & ": " & CStr(q)
        f_CellUpdate = True
    End Sub
    Private Sub SetLabelStatus()
        If GridProduct.Rows.Count > 0 Then
            ToolTip1.SetToolTip(GridProduct, "Double click để chọn hàng")
            LabelBottom.Visible = True
        Else
            ToolTip1.SetToolTip(GridProduct, "")
            LabelBottom.Visible = False
        End If
    End Sub

    Private Sub SaveAndClose()
        If SAVE() Then
            ClearInfo()
            ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
            Me.Close()
        End If
    End Sub

    Public Sub CopyInfo(ByVal SID As String)
        ' The existing order is loaded and its identifying, invoice and audit fields are then
        ' cleared, so saving creates a new record. getNumberID assigns a fresh number.
        Iscopy = True
        LoadInfo(SID)
        txtIDSort.Text = "0"
        txtSID.Text = ""
        txtInvoice.Text = ""
        txtSymbolInvoice.Text = ""
        dtImportDate.Value = Now
        getNumberID()
        txtCreator.Text = ""
        txtDateCreate.Text = ""
        txtEditor.Text = ""
        txtDateEdit.Text = ""
        cboObject.Enabled = True
        chSelectImport.Enabled = True
        cboImport.Enabled = True
        LinkObject.Enabled = True
    End Sub

    Private Sub LoadProduct()
        If cboStore.Value Is Nothing OrElse cboGroup.Value Is Nothing Then
            Exit Sub
        End If
        ' Because of the guard above, both values are always taken from the combos here.
        Dim strStoreID As String = "-2"
        If Not cboStore.Value Is Nothing Then : strStoreID = CStr(cboStore.Value) : End If
        Dim strGroupID As String = "-2"
        If Not cboGroup.Value Is Nothing Then : strGroupID = CStr(cboGroup.Value) : End If
        GridProduct.DataSource = DanhSachHangHoa(strGroupID, OptionAddOrNew.None, strStoreID, m_CheckInstock, False, "", False, False, False)
        ShowColumnChoose()
        SetLabelStatus()
    End Sub
    Private Sub LoadUnit(Optional ByVal ProID As String = "")
        Dim strGroupID As String = "-2"
        If Not cboGroup.Value Is Nothing Then : strGroupID = CStr(cboGroup.Value) : End If

        GridUnit.ValueMember = "s_Unit"
        GridUnit.DisplayMember = "s_Unit"
        ' "-2" means no group. When neither a group nor a product is given, the unit list keeps
        ' its previous DataSource.
        If strGroupID <> "-2" Or ProID <> "" Then
            GridUnit.DataSource = bPro.getListUnitImport("", strGroupID, ProID)
        End If
    End Sub
    Public Sub LoadInfoFromHQ(ByVal ds As DataSet, Optional ByVal f As Boolean = False)
        If f Then
            LoadCombo()
        End If
        ' Only the first row of table 0 is read as the header. Table 1 holds the lines, with
        ' Product_ID, Qty and Price.
        If ds Is Nothing OrElse ds.Tables(0).Rows.Count = 0 Then Exit Sub
        s_NumberDownload = ds.Tables(0).Rows(0)("ID").ToString

        CboObjectGroup.Value = "-1"
        cboObject.Value = ds.Tables(0).Rows(0)("s_Object_ID").ToString
        txtSIDFromHQ.Text = s_NumberDownload
        cboEmployee.Value = ds.Tables(0).Rows(0)("EmpID")
        cboTax.Text = CStr(CDbl(ds.Tables(0).Rows(0)("fVAT")))
        txtPercent.Text = Format(CDbl(ds.Tables(0).Rows(0)("fDiscount")), m_strFormatNum)

        ' A non-empty NumberID links the return to an import document. Only grid rows whose
        ' product appears in table 1 get their quantity replaced; other rows keep theirs.
        If IsNull(ds.Tables(0).Rows(0)("NumberID"), "") <> "" Then
            chSelectImport.Checked = True
            cboImport.Value = ds.Tables(0).Rows(0)("NumberID")
            If Not grid.DataSource Is Nothing AndAlso grid.Rows.Count > 0 Then
                Dim dtResult As DataTable = ds.Tables(1)
                Dim Drs As DataRow()
                For Each row As UltraWinGrid.UltraGridRow In grid.Rows
                    Drs = dtResult.Select("Product_ID='" & row.Cells("s_Product_ID").Value.ToString().Replace("'", "''") & "'")
                    If Drs.Length > 0 Then
                        row.Cells("f_Quantity").Value = CDbl(Drs(0)("Qty"))
                        row.Update()
                    End If
                Next
            End If
        Else
            ' Without a document, the lines are rebuilt from scratch. Each one passes through
            ' AddProduct's checks, and any line that fails is skipped after its message.
            grid.DataSource = New List(Of MPR_OrderDetailReturns)()
            For Each rowR As DataRow In ds.Tables(1).Rows
                ' IsSubTotal is False, so totals are not recomputed while the lines are loaded.
                Call AddProduct(CStr(rowR("Product_ID")), CDbl(rowR("Qty")), CDbl(rowR("Price")), False, False)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Returns True when the period is closed. For a saved order the stored original date is
    ''' checked first, and then the current order date in every case.
    ''' </summary>
    Private Function CheckCloseBook() As Boolean
        ' mo lai thi thoi
        If txtSID.Text <> "" Then
            If clsp.CheckCloseBook(BPublic.TypeNumber.frmOrderReturn, dtOLDDate, m_UIDLogin) Then
                Return True
            End If
        End If
        ' còn day là thêm mới
        Return clsp.CheckCloseBook(BPublic.TypeNumber.frmOrderReturn, dtOrderDate.Value, m_UIDLogin)
    End Function
#End Region 'Function-Sub
End Class
