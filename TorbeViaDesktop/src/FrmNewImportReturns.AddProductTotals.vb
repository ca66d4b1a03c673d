' Manages the product lines of a goods-return form. AddProduct checks the customer, store, product
' and return rules, prices a new MPR_ImportDetailReturn from the product, its unit table, a caller
' price or an order price, and then either merges it into a matching row or appends it to the list
' bound to the grid. SubTotal then rounds every row, recomputes each line total and the footer.
' LoadUnit sets bExistsPriceLevel, which AddProduct reads later, so price-level pricing depends on
' LoadUnit having run for the current product. compareObjectEdit with CheckChangeDetail detects
' edits, and CopyInfo turns a loaded document into a new unsaved one.
Imports TorbeVia.Model
Imports TorbeVia.Ulti
Imports TorbeVia.BLL
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports System.Data
Imports Microsoft.Office
Imports Microsoft.Office.Interop
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Web.Services
Imports TorbeVia.Barcode
Imports getDataSocket.Desktop
Imports TorbeVia.TransHQ.Desktop.Client

Partial Public Class frmNewImportReturns
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Virtual-key code for Tab, sent through keybd_event when Enter is pressed in a numeric combo.
    ''' </summary>
    Private Const VK_TAB As Byte = 9

#Region "Add Sản Phẩm"
    ''' <summary>
    ''' Price -1 means no caller price, so the product or unit price is used. fPer and mPer are the
    ''' percent and money discounts, and fPer2 is written to the second percent discount unless it
    ''' is -1.
    ''' </summary>
    Public Sub AddProduct(ByVal Product_ID As String, ByVal Qty As Double, ByVal Price As Double, ByVal IsSubTotal As Boolean, ByVal isFocusQty As Boolean, Optional ByVal fPer As Double = 0, Optional ByVal mPer As Double = 0, Optional ByVal Note As String = "", Optional ByVal Unit As String = "", Optional ByVal IsImport As Boolean = False, Optional ByVal fPer2 As Double = 0)
        ' Customer, then store, then product validity are checked in this order, and the first
        ' failure focuses its control and stops.
        If cboObject.Value Is Nothing Then
            ShowMsgMultiLang("Chọn khách hàng cần nhập hàng trả", 1259)
            cboObject.Focus()
            Exit Sub
        End If
        If cboStore.Value Is Nothing Then
            ShowMsgMultiLang("Chọn kho hàng", 427)
            cboStore.Focus()
            Exit Sub
        End If
        Dim Pro As MProduct = bPro.getInfo(Product_ID, False)
        ' An empty s_ID means the product was not found, and the method exits without a message.
        If Pro.s_ID = "" Then Exit Sub
        If Not Pro.b_Visible Then
            ShowMsg("Mặt hàng [" & Pro.s_Product_ID & "] không có hiệu lực", m_MsgCaption)
            Exit Sub
        End If
        Dim m_sMess As String = ""
        ' Return-by-document mode blocks manual adding altogether, so nothing after this runs
        ' while the box is checked.
        If chSelectOrder.Checked = True Then
            ShowMsg("Phiếu trả hàng theo chứng từ", m_MsgCaption)
            Return
        End If
        ' The business layer validates quantity, customer, date and store for this return. Its own
        ' message is shown only in language 1, and other languages get text 1534.
        If Not b.CheckProductReturn(m_sMess, txtSID.Text, Pro.s_ID, Qty, cboObject.Value, dtImportDate.Value, cboStore.Value, m_b_isCheckBeforeTurnOut) Then
            If m_Lang = 1 Then ShowMsg(m_sMess, m_MsgCaption) Else ShowMsg(clsLang.getLang(m_Lang, 1534), m_MsgCaption)
            Exit Sub
        End If

        Dim lst As IList(Of MPR_ImportDetailReturn)
        ' The first added line creates the list and binds it, and later calls reuse the bound
        ' list.
        If grid.DataSource Is Nothing Then
            lst = New List(Of MPR_ImportDetailReturn)
            grid.DataSource = lst

        Else
            lst = grid.DataSource
        End If
        Dim m As New MPR_ImportDetailReturn
        Dim ids As Integer = 0

        ' Ordinal is one past the current count; with 3 rows the new line gets 4.
        m.i_Ordinal = lst.Count + 1
        ids = lst.Count + 1
        m.s_Product_ID = Pro.s_ID
        m.Product_IDchar = Pro.s_Product_ID
        m.Product_Name = Pro.s_Name
        m.NoteImport = Pro.s_NoteImport
        m.NoteOrder = Pro.s_NoteOrder
        m.s_Specification = Pro.s_Specification
        m.s_Quantification = Pro.s_Quantification
        m.s_Color = Pro.s_Color
        m.i_Grossweight = Pro.i_Grossweight
        m.i_Netweight = Pro.i_Netweight
        m.f_QD1 = 0
        m.f_QD2 = 0
        m.f_QD3 = 0
        m.f_QD4 = 0
        m.f_QD5 = 0
        m.f_taxVAT = Pro.f_taxVAT
        m.f_Quantity = Qty
        m.f_Discount = 0
        m.m_Discount = 0
        ' The -1 sentinel falls back to the product's unit price.
        If Price <> -1 Then
            m.m_PriceImport = Price
        Else : m.m_PriceImport = Pro.m_UnitPrice
        End If
        If Not cboStore.Value Is Nothing Then m.s_Store_ID = CStr(cboStore.Value)
        m.s_Unit = Pro.s_Unit
        m.f_Convert = 1
        Dim dtUnit As DataTable = bPro.getListUnitSale("", "", Pro.s_ID)
        Dim dr() As DataRow = Nothing
        If Unit = "" Then
            ' Quotes are doubled to keep the Select filter valid. Sorting by b_DefaultOrders
            ' descending puts the default sale unit first when no unit is requested.
            dr = dtUnit.Select("s_Product_ID='" & Pro.s_ID.Replace("'", "''") & "'", "b_DefaultOrders desc")
        Else
            dr = dtUnit.Select("s_Product_ID='" & Pro.s_ID.Replace("'", "''") & "' AND s_Unit='" & Unit.Replace("'", "''") & "'", "b_DefaultOrders desc")
        End If
        ' The first matching unit row supplies the unit and conversion factor, with null values
        ' becoming "" and 0. With no match, the base unit and factor 1 set above remain.
        If dr.Length > 0 Then
            m.s_Unit = CStr(IsNull(dr(0)("s_Unit"), ""))
            m.f_Convert = CDbl(IsNull(dr(0)("f_ConvertedQuantity"), 0))

            ' Imported lines that name both a price and a unit keep that price as given.
            If IsImport AndAlso Price <> -1 AndAlso Unit <> "" Then
                m.m_PriceImport = Price
            Else
                ' With no usable price, the unit's Giaban is taken if positive. Otherwise the base
                ' price is scaled by the factor, e.g. price 10 with factor 12 gives 120.
                If Price = 0 OrElse Price = -1 Then
                    Dim mp As Double = CDbl(IsNull(dr(0)("Giaban"), 0))
                    If mp > 0 Then m.m_PriceImport = mp
                Else
                    m.m_PriceImport = Price * m.f_Convert
                End If
                ' Without a price level, a positive Giaban replaces whatever price was just
                ' computed.
                If bExistsPriceLevel = False Then
                    Dim mp As Double = CDbl(IsNull(dr(0)("Giaban"), 0))
                    If mp > 0 Then m.m_PriceImport = mp
                End If
            End If
        End If

        ' For imported lines an explicit price always wins, even when no unit row matched.
        If IsImport AndAlso Price <> -1 Then m.m_PriceImport = Price
        If Not IsImport AndAlso chSelectOrder.Checked AndAlso cboOrder.Value <> "" Then
            m.m_PriceImport = b.LayGiaHangTra(cboOrder.Value, m.s_Product_ID)
        End If
        ' Percent discount takes precedence, and the money discount is set only when the percent
        ' is zero.
        If fPer <> 0 Then m.f_Discount = fPer Else If mPer <> 0 Then m.m_Discount = mPer
        If fPer2 <> -1 Then m.f_Discount2 = fPer2
        ' Provisional total without discounts; SubTotal recomputes it with all discounts.
        m.m_Total = m.f_Quantity * m.m_PriceImport
        m.s_Note = Note
        ' When quantity summing is on, a row with the same product, unit, both percent discounts
        ' and price absorbs the quantity instead of adding a new row. The money discount is not
        ' compared.
        If mbc.isSumQty Then
            Dim addNew As Boolean = False
            For Each mpress As MPR_ImportDetailReturn In lst
                If mpress.s_Product_ID = m.s_Product_ID AndAlso mpress.s_Unit = m.s_Unit AndAlso mpress.f_Discount = m.f_Discount AndAlso mpress.f_Discount2 = m.f_Discount2 AndAlso mpress.m_PriceImport = m.m_PriceImport Then
                    mpress.f_Quantity += Qty
                    addNew = True
                    Exit For
                End If
            Next
            If addNew Then
                ' Refreshing with InitializeRow makes the grid show the changed quantity, and the
                ' row total is only recomputed when IsSubTotal is true.
                grid.Rows.Refresh(RefreshRow.FireInitializeRow)
                If IsSubTotal Then SubTotal()
                Exit Sub
            End If
        End If
        lst.Add(m)
        grid.Rows.Refresh(RefreshRow.FireInitializeRow)
        If IsSubTotal Then SubTotal()
        ' Only reached for a new row, because the merge path exits earlier.
        If isFocusQty Then FocusQuantityGrid()
    End Sub
    ''' <summary>
    ''' Activates the last row's quantity cell, enters edit mode and selects its text for typing.
    ''' Any exception, such as on an empty grid, is swallowed so the call does nothing.
    ''' </summary>
    Private Sub FocusQuantityGrid()
        Try
            grid.Focus()
            grid.Rows(grid.Rows.Count - 1).Activated = True
            grid.Rows(grid.Rows.Count - 1).Cells("f_Quantity").Activated = True
            grid.Rows(grid.Rows.Count - 1).Cells("f_Quantity").Selected = True
            If grid.ActiveCell.CanEnterEditMode = True Then
                grid.PerformAction(UltraGridAction.EnterEditMode)
                grid.Rows(grid.Rows.Count - 1).Cells("f_Quantity").IsInEditMode = True
                grid.Rows(grid.Rows.Count - 1).Cells("f_Quantity").SelectAll()
            End If
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Sums the quantity cells of all grid rows into the count label and selects the first row. An
    ''' empty grid shows 0.
    ''' </summary>
    Private Sub CountQuatityProduct()
        Dim QuantityProduct As Double = 0
        If grid.Rows.Count > 0 Then
            For index As Integer = 0 To grid.Rows.Count - 1
                QuantityProduct += grid.Rows(index).Cells("f_Quantity").Value
            Next
            grid.Rows(0).Selected = True
        End If
        LabelCount.Visible = True
        LabelCount.Text = TextMultiLang(m_Lang, "Tổng số lượng hàng: ", 1497) & QuantityProduct
    End Sub
    Public Sub SubTotal()
        ' The flag stays False for the whole recalculation and is set back at the end.
        f_CellUpdate = False
        ' Commits pending cell edits to the bound list before it is read.
        grid.UpdateData()

        Dim lst As IList(Of MPR_ImportDetailReturn)
        Dim sumQty As Double = 0
        Dim m_total As Double = 0

        lst = grid.DataSource
        If Not lst Is Nothing Then
            For Each d As MPR_ImportDetailReturn In lst
                ' Each value is formatted to its configured precision and parsed back, so stored
                ' values match what is displayed.
                d.m_PriceImport = CDbl(Format(d.m_PriceImport, FormatPrice))
                d.f_Quantity = Format(d.f_Quantity, m_strFormatNum)
                d.m_Discount = CDbl(Format(d.m_Discount, FormatPrice))
                d.f_Discount = Format(d.f_Discount, m_strFormatNum)
                d.f_Discount2 = Format(d.f_Discount2, m_strFormatNum)
                ' Line total is quantity × (price − money discount) × both percent reductions; 2 ×
                ' (100 − 10) × 0.9 × 0.95 gives 153.9.
                d.m_Total = CDbl(Format(d.f_Quantity * (d.m_PriceImport - d.m_Discount) * (1 - d.f_Discount / 100) * (1 - d.f_Discount2 / 100), FormatTotalRow))
                m_total += d.m_Total
                sumQty += d.f_Quantity
            Next
        End If

        txtTotalDiscount.Text = Format(m_total, FormatTotal)
        LabelCount.Text = TextMultiLang(m_Lang, "Tổng số lượng hàng", 1497) & ": " & CStr(sumQty)

        ' Runs after the line total text is set.
        SubTotalVAT_Dis()
        ' Calls the cash checkbox handler directly with placeholder sender and arguments when the
        ' debt box is checked.
        If chkIsDebt.Checked Then chTienmat_CheckedChanged(New Object, New System.EventArgs)

        f_CellUpdate = True

    End Sub

    ''' <summary>
    ''' The product grid tooltip and bottom label appear only when the grid has rows. Fixed
    ''' Vietnamese text is used for language 1 and translated text otherwise.
    ''' </summary>
    Private Sub SetLabelStatus()
        If GridProduct.Rows.Count > 0 Then
            If m_Lang = 1 Then
                ToolTip1.SetToolTip(GridProduct, "Nhấp đôi chuột để chọn hàng")
            Else
                ToolTip1.SetToolTip(GridProduct, clsLang.getLang(m_lang, 1598))
            End If
            LabelBottom.Visible = True
        Else
            ToolTip1.SetToolTip(GridProduct, "")
            LabelBottom.Visible = False
        End If
        If m_Lang = 1 Then
            ToolTip1.SetToolTip(grid, "Danh sách hàng trả")
        Else
            ToolTip1.SetToolTip(grid, clsLang.getLang(m_lang, 1604))
        End If

    End Sub
    ''' <summary>
    ''' Returns True when m1 differs from m2. With no m2 (a new document), any non-zero or non-empty
    ''' header value counts as a change, and lines and IDs are ignored.
    ''' </summary>
    Private Function compareObjectEdit(ByVal m1 As MLS_ImportReturns, ByVal m2 As MLS_ImportReturns) As Boolean

        If Not m2 Is Nothing Then
            If m1.s_ID <> m2.s_ID Then Return True
            If m1.s_Import_ID <> m2.s_Import_ID Then Return True
            If m1.s_Order_ID <> m2.s_Order_ID Then Return True
            If m1.s_Store_ID <> m2.s_Store_ID Then Return True
            If m1.s_Object_ID <> m2.s_Object_ID Then Return True
            If m1.s_EmployeeID <> m2.s_EmployeeID Then Return True
            If m1.m_ImportTotal <> m2.m_ImportTotal Then Return True
            If m1.s_Note <> m2.s_Note Then Return True
            If m1.f_VAT <> m2.f_VAT Then Return True
            If m1.f_Discount <> m2.f_Discount Then Return True
            If m1.s_SymbolInvoice <> m2.s_SymbolInvoice Then Return True
            If m1.s_Invoice <> m2.s_Invoice Then Return True
            If m1.m_Exchange <> m2.m_Exchange Then Return True
            If m1.OrderID <> m2.OrderID Then Return True
            ' Every m1 line must match some m2 line on product, quantity, price and note, and the
            ' line counts must also agree.
            For Each d As MPR_ImportDetailReturn In m1.arrDetail
                If Not CheckChangeDetail(d, m2.arrDetail) Then Return True
            Next
            If m1.arrDetail.Count <> m2.arrDetail.Count Then Return True

        Else
            If m1.m_ImportTotal <> 0 Then Return True
            If m1.s_Note <> "" Then Return True
            If m1.f_VAT <> 0 Then Return True
            If m1.f_Discount <> 0 Then Return True
            If m1.s_SymbolInvoice <> "" Then Return True
            If m1.s_Invoice <> "" Then Return True
            If m1.m_Exchange <> 0 Then Return True
            If m1.OrderID <> "" Then Return True

        End If

        Return False

    End Function

    ''' <summary>
    ''' True as soon as any line in arr matches on the four fields. Falling off the loop returns the
    ''' default False.
    ''' </summary>
    Private Function CheckChangeDetail(ByVal m As MPR_ImportDetailReturn, ByVal arr As IList(Of MPR_ImportDetailReturn)) As Boolean
        For Each c As MPR_ImportDetailReturn In arr
            If c.s_Product_ID = m.s_Product_ID And c.f_Quantity = m.f_Quantity And c.m_PriceImport = m.m_PriceImport And c.s_Note = m.s_Note Then Return True
        Next
    End Function
#End Region

#Region "Copy"
    ''' <summary>
    ''' LoadInfo must run first because it fills the fields cleared next. The copy gets today's
    ''' date, a fresh number from getNumberID, no invoice or audit data, and re-enabled customer and
    ''' order selection.
    ''' </summary>
    Public Sub CopyInfo(ByVal SID As String)
        Iscopy = True
        LoadInfo(SID)
        txtIDSort.Text = "0"
        txtSID.Text = ""
        txtInvoice.Text = ""
        txtSymbolInvoice.Text = ""
        dtImportDate.Value = Now()
        getNumberID()
        txtCreator.Text = ""
        txtDateCreate.Text = ""
        txtEditor.Text = ""
        txtDateEdit.Text = ""
        cboObject.Enabled = True
        chSelectOrder.Enabled = True
        cboOrder.Enabled = True
    End Sub
#End Region

#Region "Load Combo"
    Private Function LoadObject() As DataTable
        ' "-1" is passed when no customer group is selected.
        Dim ObjectGroupID As String = "-1"
        If Not CboObjectGroup.Value Is Nothing Then ObjectGroupID = CStr(CboObjectGroup.Value)
        Dim dtObject As DataTable = bObject.getListByUser(True, m_UIDLogin, ObjectGroupID, "", False)
        cboObject.ValueMember = "s_ID"
        cboObject.DisplayMember = "s_Name"
        cboObject.DataSource = dtObject

        If cboObject.Rows.Count > 0 Then
            ' The first customer is preselected only during page load or when the default-customer
            ' setting is on, and an empty list clears the value.
            If fPageLoad OrElse My.Settings.SelectDefaultObject Then cboObject.Rows(0).Activated = True
        Else
            cboObject.Value = Nothing
        End If

        Return dtObject
    End Function
    Private Sub LoadUnit(Optional ByVal ProID As String = "")
        ' "-2" marks no category. Units load only when a product or category is given, otherwise
        ' the unit grid keeps its current source.
        Dim cat_id As String = "-2"
        If Not cboGroup.Value Is Nothing Then cat_id = CStr(cboGroup.Value)
        GridUnit.ValueMember = "s_Unit"
        GridUnit.DisplayMember = "s_Unit"
        If ProID <> "" Or cat_id <> "-2" Then
            Dim dtUnit As DataTable = bPro.getListUnitSale("", cat_id, ProID)
            If Not dtUnit Is Nothing Then
                Dim ObjectGroupId As String = ""
                Dim ObjectId As String = ""
                Dim r As UltraGridRow = cboObject.ActiveRow
                ' A row with index -1 is not used for the group and customer IDs.
                If Not r Is Nothing AndAlso r.Index <> -1 Then
                    If Not IsDBNull(r.Cells("s_ObjectGroup_ID").Value) Then ObjectGroupId = CStr(r.Cells("s_ObjectGroup_ID").Value)
                    If Not IsDBNull(r.Cells("s_ID").Value) Then ObjectId = CStr(r.Cells("s_ID").Value)
                End If
                ' When price application is on, the price level for this product and customer
                ' decides bExistsPriceLevel, which AddProduct reads. A level price other than 0 or
                ' -1 rewrites Giaban per unit, e.g. 50 × factor 12 gives 600.
                If mbc.b_ApplyPrice Then
                    Dim prl As MProduct = GetPriceLevel(ProID, "", ObjectGroupId, ObjectId)
                    bExistsPriceLevel = prl.b_Visible
                    Dim mp As Double = CDbl(prl.m_UnitPrice)
                    If bExistsPriceLevel AndAlso mp <> 0 AndAlso mp <> -1 Then
                        For Each d As DataRow In dtUnit.Rows
                            d("Giaban") = mp * d("f_ConvertedQuantity")
                        Next
                    End If
                End If
            End If
            GridUnit.DataSource = dtUnit
        End If
    End Sub

    Private Sub LoadProduct()
        ' Both store and group must be chosen before the product list loads.
        If cboStore.Value Is Nothing OrElse cboGroup.Value Is Nothing Then
            Exit Sub
        End If
        Dim cat_id As String = cboGroup.Value
        GridProduct.DataSource = DanhSachHangHoa(CStr(cboGroup.Value), OptionAddOrNew.None, CStr(cboStore.Value), False, False, "", False, False, False)
        If GridProduct.Rows.Count > 0 Then GridProduct.Rows(0).Activated = True
        SetLabelStatus()
    End Sub

    ''' <summary>
    ''' Filtering is delegated to FilterProductNew using the barcode, both search boxes and the Ch2
    ''' option.
    ''' </summary>
    Private Sub FilterProduct()
        FilterProductNew(GridProduct, txtBarcode, txtFind1, txtFind2, fTextChange, Ch2.Checked)
    End Sub
#End Region

#Region "KeyPress"
    ''' <summary>
    ''' Allows only digits, backspace and a single '.', and every other key is cancelled with a
    ''' beep. Enter is turned into a Tab keystroke so focus moves to the next control.
    ''' </summary>
    Sub UltraCombo_KeyPress(ByRef KeyAscii As Short, ByVal cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor)
        If (KeyAscii < 48 Or KeyAscii > 57) And KeyAscii <> 8 And KeyAscii <> 46 Then
            If KeyAscii = 13 Then
                keybd_event(VK_TAB, 0, 0, 0)
            ElseIf KeyAscii <> 46 Then
                KeyAscii = 0
                Beep()
            End If
        ElseIf KeyAscii = 46 Then
            ' cho phép nhập các dấu phaỷ
            If Not InStr(cbo.Text, ".") = 0 Then KeyAscii = 0
        End If
    End Sub
#End Region


End Class
