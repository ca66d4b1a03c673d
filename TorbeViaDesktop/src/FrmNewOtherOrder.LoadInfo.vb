' Fills the order form from a saved order, starts a new order from a stock-check grid, adds
' products from a barcode or from the product grid, recomputes line totals and checks order lines.
' LoadInfo reads the order by ID, reloads the combos, selects the object, employee and store, and
' binds the detail list to the grid. AddProFromCheckStore and AddMultiProduct both add lines
' through AddProduct, and then SubTotal rounds each line and writes the grand total and quantity
' label. SubTotal clears f_CellUpdate while it rewrites grid values and sets it again when done.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Partial Public Class FrmNewOtherOrder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' txtSID is filled before the lookup, so an unknown ID still shows in the box while every
    ''' other control keeps its previous value.
    ''' </summary>
    Sub LoadInfo(ByVal ID As String)
        txtSID.Text = ID
        Dim d As MLS_Order = cls.getInfo(ID)
        If d Is Nothing Then
            Exit Sub
        End If
        ' TraBH_ID is assigned before Loadcombo runs, so the combos are refilled after it holds
        ' the loaded order's value.
        TraBH_ID = d.TraBH_ID
        Loadcombo()
        ' These three form fields keep the loaded order's number, ID and download number;
        ' s_NumberDownload also decides below whether grid quantities are reformatted.
        sNumberIDOld = d.s_Order_ID
        sIDOld = d.s_ID
        s_NumberDownload = d.s_NumberDownload
        ' The navigation buttons are made visible here, after an order has been found.
        tbmanager.Tools("btnFrist").SharedProps.Visible = True
        tbmanager.Tools("btnPre").SharedProps.Visible = True
        tbmanager.Tools("btnNext").SharedProps.Visible = True
        tbmanager.Tools("btnLast").SharedProps.Visible = True
        txtIDSort.Text = d.i_IDSort
        ' Elements 0 and 1 are read, so the split of s_Order_ID must give at least two parts.
        Dim arrID() As String = SliptSophieu(d.s_Order_ID)
        txtNumID.Text = arrID(0)
        txtDateID.Text = arrID(1)
        cboModeOrder.Value = d.i_ItemID


        ' When the object is already in the combo's table, its row is marked valid before
        ' selection; otherwise SelectObject looks it up and sets its group first.
        Dim tbObject As DataTable = cboObject.DataSource
        If Not tbObject Is Nothing Then
            Dim objects() As DataRow = tbObject.Select("s_ID='" & d.s_ObjectID.Replace("'", "''") & "'")
            If objects.Length > 0 Then
                If Not objects(0)("b_Valid") Then
                    objects(0)("b_Valid") = True
                End If
                cboObject.Value = d.s_ObjectID
            Else
                SelectObject(d.s_ObjectID)
            End If
        End If
        Dim tbEmployee As DataTable
        tbEmployee = cboEmployee.DataSource
        ' A matching employee row has its dt_Holidays cleared in the combo's table before the
        ' value is selected.
        Dim Employees() As DataRow = tbEmployee.Select("s_ID='" & d.s_EmployeeID.Replace("'", "''") & "'")
        If Employees.Length > 0 Then
            If Not IsDBNull(Employees(0)("dt_Holidays")) Then
                Employees(0)("dt_Holidays") = DBNull.Value
            End If
        End If
        cboEmployee.Value = d.s_EmployeeID
        txtChar.Text = d.s_Char
        txtInvoice.Text = d.s_Invoice
        'Thông tin đơn hàng

        dtDate.Value = d.dt_OrderDate
        dtOLDDate = d.dt_OrderDate
        txtNote.Text = d.s_Note

        'Thông tin người tạo
        txtCreator.Text = d.s_Creator
        txtEditor.Text = d.s_Editor
        ' The "hh" and "tt" parts give 12-hour time with AM/PM, so 14:05 shows as "02:05 PM".
        txtDateCreate.Text = d.dt_Create.ToString("dd/MM/yyyy hh:mm tt")
        txtDateEdit.Text = d.dt_Edit.ToString("dd/MM/yyyy hh:mm tt")
        txtEndTotal.Text = Format(d.m_Ordertotal, m_strFormatCur)

        If d.arrDetail.Count > 0 Then
            ' The store is taken from the first line only. An order with no lines leaves the
            ' store as it was.
            If d.arrDetail(0).s_Store_ID <> "" Then
                cboStore.Value = d.arrDetail(0).s_Store_ID
            End If
        End If
        ' The grid is bound directly to the order's detail list.
        grid.DataSource = d.arrDetail

        ' Quantities are summed from the raw cell values before they are reformatted.
        Dim f_Quantity As Double = 0
        For i As Integer = 0 To grid.Rows.Count - 1
            f_Quantity += CDbl(grid.Rows(i).Cells("f_Quantity").Value)
            grid.Rows(i).Cells("m_Price").Value = Format(IsNull(grid.Rows(i).Cells("m_Price").Value, 0), m_strFormatCur)
            ' With m_isSendHQ True and a non-empty s_NumberDownload, quantities are left as
            ' loaded; prices are formatted in every case.
            If Not (m_isSendHQ And s_NumberDownload <> "") Then
                grid.Rows(i).Cells("f_Quantity").Value = Format(IsNull(grid.Rows(i).Cells("f_Quantity").Value, 0), m_strFormatNum)
            End If
        Next
        LabelCount.Text = TextMultiLang(m_Lang, "Tổng số lượng hàng: ", 1497) & f_Quantity.ToString
    End Sub
    ''' <summary>
    ''' If the fetched object has an empty s_ID, the object combo is cleared; if its group is
    ''' missing from the group table, neither combo changes.
    ''' </summary>
    Private Sub SelectObject(ByVal sSelect As String)
        Dim d As MLS_Objects = bObject.getInfo(sSelect, False)
        If d.s_ID <> "" Then
            If Not CboObjectGroup.DataSource Is Nothing Then
                Dim tblGroup As DataTable
                tblGroup = CboObjectGroup.DataSource
                If tblGroup.Select("s_ID='" & d.s_ObjectGroup_ID.Replace("'", "''") & "'").Length > 0 Then
                    CboObjectGroup.Value = d.s_ObjectGroup_ID
                    cboObject.Value = sSelect
                End If
            End If
        Else
            cboObject.Value = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Clears the grid, locks the store, then adds a line for each stock-check row whose current
    ''' stock exceeds its counted quantity.
    ''' </summary>
    Sub AddProFromCheckStore(ByVal gr As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal CheckStoreDate As Date, ByVal CheckID As String, ByVal StoreID As String)
        sCheckID = CheckID
        grid.DataSource = New List(Of MPR_OrderDetail)
        Loadcombo()
        cboStore.Value = StoreID
        cboStore.ReadOnly = True
        dtDate.Value = CheckStoreDate
        ' A non-empty m_s_PayOrder fixes the order mode and clears and disables the object, group,
        ' address and phone controls.
        If m_s_PayOrder <> "" Then
            cboModeOrder.Value = m_s_PayOrder
            cboModeOrder.ReadOnly = True
            LinklbModeOrder.Enabled = False
            LinkGroupObject.Enabled = False
            CboObjectGroup.Enabled = False
            CboObjectGroup.Value = Nothing
            LinkObject.Enabled = False
            cboObject.Enabled = False
            cboObject.Value = Nothing
            lblDC_SDT.Enabled = False
            txtAddress.Enabled = False
            txtPhone.Enabled = False
            If cboEmployee.Enabled Then
                If cboEmployee.Value Is Nothing Then
                    ' With no employee chosen, the second combo row (index 1) is selected; with
                    ' fewer than two rows the value is left empty.
                    If cboEmployee.Rows.Count >= 2 Then
                        cboEmployee.Rows(1).Selected = True
                    Else
                        cboEmployee.Value = Nothing
                    End If
                End If
            End If
        End If

        Dim arr As IList(Of MPR_OrderDetail) = grid.DataSource
        Dim i As Integer = 0
        Dim j As Integer = 0
        Dim ss As String = ""
        Dim val As Double = 0
        For Each r As UltraGridRow In gr.Rows
            ' A null f_InstockCurrent falls back to f_QtyRecords. Both values pass through
            ' m_strFormatNum before comparison.
            Dim f_InstockCurrent As Double = CDbl(Format(IsNull(r.Cells("f_InstockCurrent").Value, r.Cells("f_QtyRecords").Value), m_strFormatNum))
            Dim f_Qty As Double = CDbl(Format(IsNull(r.Cells("f_Qty").Value, 0), m_strFormatNum))
            ' Example: stock 10 and counted 7 add a line of 3 in the row's unit with price -1;
            ' equal or lower stock adds nothing.
            If f_InstockCurrent > f_Qty Then
                val = f_InstockCurrent - f_Qty
                AddProduct(r.Cells("s_Product_ID").Value, val, -1, False, False, r.Cells("s_Unit").Value, "")
            End If
        Next

        ' Totals are recomputed once after all lines are added.
        SubTotal()
        Exit Sub

    End Sub
    ''' <summary>
    ''' Quantity defaults to 1 and price to -1 unless the text boxes hold positive numbers.
    ''' </summary>
    Private Function AddMultiProduct(Optional ByVal Barcode As Boolean = False) As Boolean
        Dim i As Integer = 0
        Dim val As Double
        Dim ss As String
        Dim j As Integer = 0
        Dim sValue As String = ""
        Dim sunit As String = ""
        Dim Qty As Double = 1
        If IsNumeric(txtQuantity.Text) AndAlso CDbl(txtQuantity.Text) > 0 Then
            Qty = CDbl(txtQuantity.Text)
        End If
        Dim m_Price As Double = -1
        If IsNumeric(cboPrice.Text) AndAlso CDbl(cboPrice.Text) > 0 Then
            m_Price = CDbl(cboPrice.Text)
        End If
        Dim tbr As DataTable = GridProduct.DataSource
        ' Clears the check ID that AddProFromCheckStore sets.
        sCheckID = ""
        If (chkNoFilterProduct.Checked) Or Barcode Then
            ' An empty barcode returns True without adding anything.
            If txtBarcode.Text = "" Then Return True
            sValue = txtBarcode.Text
            sValue = PhantichCan(txtBarcode.Text, Qty)
            ' If PhantichCan returns an empty string, the raw barcode text is used as the code.
            If sValue = "" Then
                sValue = txtBarcode.Text
            End If

            Dim s_Product_ID As String = bPro.getCode(sValue)
            If s_Product_ID = "" Then
                ' fShowMess toggles on each unknown code, so the message shows on every other
                ' failure; both branches return False.
                If fShowMess Then
                    ShowMsgMultiLang("Mã hàng chưa được định nghĩa!", 1002)
                    txtBarcode.Focus()
                    fShowMess = False
                    Return False
                Else
                    fShowMess = True
                    Return False
                End If
            End If
            AddProduct(s_Product_ID, Qty, m_Price, True, True, "", "")
        Else
            ' With no selection nothing is added. A single selection uses the active row with the
            ' typed quantity and price.
            If GridProduct.Selected.Rows Is Nothing OrElse GridProduct.Selected.Rows.Count = 0 Then
            ElseIf GridProduct.Selected.Rows.Count = 1 Then
                Dim ro As UltraGridRow = GridProduct.ActiveRow
                AddProduct(ro.Cells("s_ID").Value, Qty, m_Price, True, True, "", "")
            Else
                ' Each selected row is added with the quantity, price -1 and both flags False,
                ' then totals and focus are updated once.
                For Each ro As UltraGridRow In GridProduct.Selected.Rows
                    AddProduct(ro.Cells("s_ID").Value, Qty, -1, False, False, "", "")
                Next
                SubTotal()
                FocusQuantityGrid()
            End If
        End If
        Return True


    End Function
    ''' <summary>
    ''' Activates the last grid row's quantity cell and enters edit mode; any exception, such as an
    ''' empty grid, is ignored.
    ''' </summary>
    Private Sub FocusQuantityGrid()
        Try
            grid.Focus()
            grid.Rows(grid.Rows.Count - 1).Activated = True
            grid.Rows(grid.Rows.Count - 1).Cells("f_Quantity").Activated = True
            If (grid.ActiveCell.CanEnterEditMode()) Then
                grid.PerformAction(UltraWinGrid.UltraGridAction.EnterEditMode)
                grid.Rows(grid.Rows.Count - 1).Cells("f_Quantity").IsInEditMode = True
                grid.Rows(grid.Rows.Count - 1).Cells("f_Quantity").SelectAll()
            End If
        Catch ex As Exception

        End Try

    End Sub

    Sub SubTotal()
        f_CellUpdate = False
        Dim arr As IList(Of MPR_OrderDetail)
        Dim m_Total As Decimal = 0
        Dim f_Quantity As Double = 0
        ' Pending cell edits are committed before the bound list is read.
        grid.UpdateData()
        arr = grid.DataSource
        If Not arr Is Nothing Then
            For Each p As MPR_OrderDetail In arr
                p.m_Price = CDbl(Format(p.m_Price, m_strFormatCur))
                p.f_Quantity = Format(p.f_Quantity, m_strFormatNum)
                p.m_Discount = CDbl(Format(p.m_Discount, m_strFormatCur))
                p.f_Discount = Format(p.f_Discount, m_strFormatNum)
                p.f_Discount2 = Format(p.f_Discount2, m_strFormatNum)
                ' Example: quantity 2, price 100, m_Discount 10 and f_Discount 5 give 2 × 90 ×
                ' 0.95 = 171. f_Discount2 is rounded but does not enter the total.
                p.m_Total = CDbl(Format(p.f_Quantity * (p.m_Price - p.m_Discount) * (1 - p.f_Discount / 100), m_strFormatCur))
                m_Total += p.m_Total
                f_Quantity += p.f_Quantity
            Next
            ' Reloads rows so the grid shows the rounded values; a null list leaves both totals at
            ' 0.
            grid.Rows.Refresh(RefreshRow.ReloadData)
        End If
        txtEndTotal.Text = Format(m_Total, m_strFormatCur)
        LabelCount.Visible = True
        LabelCount.Text = TextMultiLang(m_Lang, "Tổng số lượng hàng", 1497) & ": " & f_Quantity.ToString
        f_CellUpdate = True
    End Sub
    ''' <summary>
    ''' Checks lines in order and stops at the first bad one with a message and False.
    ''' </summary>
    Private Function checkProduct(ByVal arr As IList(Of MPR_OrderDetail)) As Boolean
        GridProduct.UpdateData()
        Dim tbp As DataTable = GridProduct.DataSource
        Dim tbError As New DataTable

        tbError.Columns.Add("s_Product_ID")
        tbError.Columns.Add("s_Product_IDchar")
        tbError.Columns.Add("s_Name")
        tbError.Columns.Add("f_Quantity")
        For i As Integer = 0 To arr.Count - 1
            Dim quantity As Double = 0
            Dim p As MPR_OrderDetail = arr(i)
            ' A negative price fails, including the -1 used for an unset price; zero passes.
            If p.m_Price < 0 Then
                ShowMsgMultiLang("Đơn giá mặt hàng " & p.Product_Name & " ở dòng thứ " & p.i_Ordinal.ToString & " không hợp lệ !", 1003)
                Return False
            End If
            If p.f_Quantity <= 0 Then
                ShowMsgMultiLang("Sô lượng mặt hàng " & p.Product_Name & " ở dòng thứ " & p.i_Ordinal.ToString & " không hợp lệ !", 333)
                Return False
            End If
            Dim sUnit As DataTable = bPro.getListUnitSale("", "", p.s_Product_ID)
            ' The line's unit must appear among the product's sale units.
            Dim itemUnit() As DataRow = sUnit.Select("s_Product_ID='" & p.s_Product_ID.Trim.Replace("'", "''") & "' and s_Unit='" & p.s_Unit.Replace("'", "''") & "'")
            If itemUnit.Length = 0 Then
                ShowMsgMultiLang("Đơn vị tính mặt hàng " & p.Product_Name & " ở dòng thứ " & p.i_Ordinal.ToString & " không hợp lệ !", 283)
                Return False
            End If
            ' tbError holds one row per product with quantities converted by f_ConvertedQuantity
            ' (1 when null); for example, 2 units at 12 plus 3 at 1 give 27.
            Dim items() As DataRow = tbError.Select("s_Product_ID='" & p.s_Product_ID.Trim.Replace("'", "''") & "'")
            If items.Length = 0 Then
                quantity = p.f_Quantity * CDbl(IsNull(itemUnit(0)("f_ConvertedQuantity"), 1))
                Dim row As DataRow = tbError.NewRow
                row("s_Product_ID") = p.s_Product_ID
                row("s_Product_IDchar") = p.Product_IDchar
                row("s_Name") = p.Product_Name
                row("f_Quantity") = quantity
                tbError.Rows.Add(row)
            Else
                items(0)("f_Quantity") += p.f_Quantity * CDbl(IsNull(itemUnit(0)("f_ConvertedQuantity"), 1))
            End If
        Next
        Return True
    End Function
End Class
