' Builds the lines of a purchase-import grid and fills the form's lookup combos. AddProduct looks
' up a product, works out its import unit, price and discount, and then does one of two things. If
' mbc.isSumQty is set and a matching row exists, it adds the quantity to that row; otherwise it
' appends a new row to the grid's bound DataTable. ImportOrderExcel feeds each row of a
' spreadsheet table into AddProduct with subtotalling and focus turned off, then calls SubTotal
' once. LoadCombo fills the payment-term, tax, store and group combos, and the group that
' LoadProductGroup selects is what LoadProduct and LoadUnit read.
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.BLL
Imports TorbeVia.Model
Partial Public Class FrmNewImports
    Inherits System.Windows.Forms.Form

#Region " Khai bao bien"

#End Region

    Sub AddProduct(ByVal Product_ID As String, ByVal Qty As Double, ByVal Price As Double, ByVal IsSubTotal As Boolean, ByVal IsFocusQty As Boolean, Optional ByVal unit As String = "", Optional ByVal f_Dis As Double = 0, Optional ByVal m_Dis As Double = 0, Optional ByVal Note As String = "", Optional ByVal IsImport As Boolean = False, Optional ByVal f_Dis2 As Double = 0)
        ' An empty s_ID from getInfo means the product was not found, so the method returns
        ' quietly with no message.
        Dim obj As MProduct = clsPro.getInfo(Product_ID, False)
        If obj.s_ID = "" Then Exit Sub

        If obj.b_Visible = False Then
            Dim msg As String = clsLang.getLang(m_Lang, 296) & " [" & obj.s_Product_ID & "] " & clsLang.getLang(m_Lang, 557).ToLower
            ShowMsg(msg, m_MsgCaption)
            Exit Sub
        End If

        ' Both stay empty when no store is selected, and the new row is then stored without a
        ' store.
        Dim store_ID As String = "", store_name As String = ""
        If IsNothing(cboStore.Value) = False Then
            store_ID = cboStore.Value
            store_name = cboStore.Text
        End If

        ' The grid's data source is treated as a DataTable. On the first add it is seeded with the
        ' empty detail list for "-1" and read back, so later rows are added to the bound table and
        ' appear in grid.Rows.
        Dim tb As DataTable = grid.DataSource
        If tb Is Nothing Then
            grid.DataSource = b.getListImportDetail2("-1")
            tb = grid.DataSource
        End If

        ' When a purchase order number is entered, only products already present in tb may be
        ' added. The loop scans every row without stopping early, so a single match anywhere is
        ' enough.
        If txtPurchaseIDchar.Text.Trim <> "" Then
            'kiem tra sp
            Dim i As Integer = 0, check As Boolean = False
            While i < tb.Rows.Count
                If Product_ID = tb.Rows(i)("s_Product_ID") Then
                    check = True
                End If
                i = i + 1
            End While
            If check = False Then
                ShowMsgMultiLang("Bạn chỉ có thể chọn những mặt hàng có trong danh sách đơn hàng!", 503)
                Exit Sub
            End If
        End If

        Dim tbUnit As DataTable = clsPro.getListUnitImport("", "", obj.s_ID)

        Dim r As DataRow = tb.NewRow()
        r("s_ID") = Guid.NewGuid.ToString
        ' The grid is counted before the new row is added. With 3 rows on the grid, the new row
        ' gets i_IDsort 4.
        r("i_IDsort") = grid.Rows.Count + 1
        r("s_Product_ID") = obj.s_ID
        r("Product_IDchar") = obj.s_Product_ID
        r("Product_Name") = obj.s_Name
        r("s_Specification") = obj.s_Specification
        r("s_Quantification") = obj.s_Quantification
        r("s_Color") = obj.s_Color
        r("i_Grossweight") = obj.i_Grossweight
        r("i_Netweight") = obj.i_Netweight
        r("f_taxVAT") = obj.f_taxVAT

        r("f_Quantity") = Qty
        r("SerialNO") = ""

        '###quy doi
        r("f_QD1") = 0
        r("f_QD2") = 0
        r("f_QD3") = 0
        r("f_QD4") = 0
        r("f_QD5") = 0

        ' These are the defaults: base unit, conversion 1 and the catalogue purchase price. The
        ' unit lookup below may replace them.
        r("s_Unit") = obj.s_Unit
        r("f_Convert") = 1
        r("m_Price") = obj.m_UnitPurchase

        Dim arrUnt As DataRow()
        ' With no unit given, any unit of the product qualifies, sorted so the row flagged
        ' b_DefaultImport comes first. Otherwise only the exact unit matches. Single quotes are
        ' doubled so the values cannot break the Select filter.
        If unit = "" Then
            arrUnt = tbUnit.Select("s_Product_ID='" & obj.s_ID.Replace("'", "''") & "'", "b_DefaultImport desc")
        Else
            arrUnt = tbUnit.Select("s_Product_ID='" & obj.s_ID.Replace("'", "''") & "' AND s_Unit='" & unit.Replace("'", "''") & "'", "b_DefaultImport desc")
        End If
        ' When a unit row is found, the price comes from one of two sources. A positive caller
        ' price is used only for imports; otherwise the base price is multiplied by the
        ' conversion. For example, a base price of 10,000 with f_ConvertedQuantity 12 gives
        ' 120,000.
        If arrUnt.Length > 0 Then
            r("s_Unit") = arrUnt(0)("s_Unit")
            r("f_Convert") = arrUnt(0)("f_ConvertedQuantity")
            If IsImport = True AndAlso Price > 0 Then ' neu la import san pham thi ko quan tam gia ma dung
                r("m_Price") = Price
            Else
                r("m_Price") = r("f_Convert") * r("m_Price")
            End If

        Else
            ' When no unit row matches, the caller's price replaces the catalogue price unless it
            ' is 0 or -1, and -1 marks a call that supplies only a quantity.
            If Price <> 0 And Price <> -1 Then '-1= chi nhap so luong
                r("m_Price") = Price
            End If
        End If

        r("s_Store_ID") = store_ID
        r("Store_Name") = store_name

        r("f_Discount2") = f_Dis2
        r("f_Discount") = 0
        r("m_Discount") = 0

        ' Discounts are chosen in order: a percent argument first, then a money argument, else the
        ' product's f_DiscountBuy as a percent. The unused discount stays 0.
        If f_Dis <> 0 Then
            r("f_Discount") = f_Dis
        Else
            If m_Dis <> 0 Then
                r("m_Discount") = m_Dis
            Else
                r("f_Discount") = obj.f_DiscountBuy
            End If
        End If

        ' m_OriPrice keeps the resolved price so later edits to m_Price can be compared against
        ' it.
        r("m_OriPrice") = r("m_Price")

        ' In summing mode, the first grid row with the same product, unit, price and all three
        ' discounts (nulls compared as 0) absorbs Qty. The prepared row is then discarded. This
        ' path skips the note, the focus and the total-quantity label.
        If mbc.isSumQty = True Then
            Dim isSum As Boolean = False
            For i As Integer = 0 To grid.Rows.Count - 1
                If grid.Rows(i).Cells("s_Product_ID").Value = obj.s_ID Then
                    If grid.Rows(i).Cells("s_Unit").Value = r("s_Unit") _
                        AndAlso IsNull(grid.Rows(i).Cells("m_Price").Value, 0) = IsNull(r("m_Price"), 0) _
                        AndAlso IsNull(grid.Rows(i).Cells("f_Discount").Value, 0) = IsNull(r("f_Discount"), 0) _
                        AndAlso IsNull(grid.Rows(i).Cells("f_Discount2").Value, 0) = IsNull(r("f_Discount2"), 0) _
                        AndAlso IsNull(grid.Rows(i).Cells("m_Discount").Value, 0) = IsNull(r("m_Discount"), 0) _
                        Then
                        grid.Rows(i).Cells("f_Quantity").Value = IsNull(grid.Rows(i).Cells("f_Quantity").Value, 0) + Qty
                        grid.Rows(i).Activated = True
                        isSum = True
                        Exit For
                    End If
                End If
            Next

            If isSum = True Then
                ' The cell value was changed directly on the grid, so the display is refreshed to
                ' show it.
                grid.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.RefreshDisplay)
                If IsSubTotal = True Then SubTotal()
                Exit Sub
            End If
        End If


        '### san pham thiet lap ghi chu mac dinh
        If Note <> "" Then
            r("s_Note") = Note
        Else
            r("s_Note") = obj.s_NoteImport
        End If

        ' Line total = quantity × (price − money discount) × (1 − percent/100). For example, 2 ×
        ' (100,000 − 0) × 0.9 = 180,000 when f_Discount is 10.
        r("m_total") = r("f_Quantity") * (r("m_Price") - r("m_Discount")) * (1 - (r("f_Discount") / 100))
        tb.Rows.Add(r)

        ' Sums f_Quantity over every grid row, now including the new one, treating nulls as 0 for
        ' the label below.
        Dim t_Quantity As Double = 0
        If grid.Rows.Count > 0 Then
            For i As Integer = 0 To grid.Rows.Count - 1
                t_Quantity += IsNull(grid.Rows(i).Cells("f_Quantity").Value, 0)
            Next
        End If

        If IsSubTotal = True Then SubTotal()

        '### tu focus den o so luong
        If IsFocusQty Then
            FocusGrid("f_Quantity")
        End If

        LabelCount.Visible = True
        LabelCount.Text = TextMultiLang(m_Lang, "Tổng số lượng hàng", 1497) & ": " & t_Quantity
    End Sub

    ''' <summary>
    ''' Import du lieu tu file excel
    ''' </summary>
    Private Sub ImportOrderExcel(ByVal tb As DataTable)
        ' The first unknown product code asks the user what to do. Yes turns the prompt off, so
        ' later unknown codes are skipped silently. No leaves the loop, but rows already added
        ' stay and SubTotal still runs. i is the row number shown in the prompt and starts at 2.
        Dim IsCheck As Boolean = True
        Dim i As Integer = 2
        For Each dr As DataRow In tb.Rows
            ' Columns are read by position: 0 code, 2 quantity, 3 price, 4 unit, 5 percent
            ' discount, 6 money discount, 7 note. Column 1 is never read. Rows with an empty code
            ' are ignored.
            Dim p_code As String = dr(0).ToString
            If p_code <> "" Then
                Dim Product_ID As String = clsPro.getCode(p_code, "")
                If Product_ID = "" Then
                    If IsCheck Then
                        If ShowMsgYesNo("Mã hàng '" & p_code & "' dòng(" & i.ToString & ") trong file excel chưa được định nghĩa" & vbNewLine & _
                            "Chọn YES để tiếp tục(Bỏ qua dòng không hợp lệ)" & vbNewLine & _
                            "Chọn NO dừng lại để kiểm tra", m_MsgCaption) = Windows.Forms.DialogResult.Yes Then
                            IsCheck = False
                        Else
                            Exit For
                        End If
                    Else
                        Continue For
                    End If
                Else
                    Dim Qty As Double = 0
                    ' Missing or non-numeric cells leave the quantity at 0 rather than failing the
                    ' import.
                    If IsDBNull(dr(2)) = False AndAlso IsNumeric(dr(2)) Then
                        Qty = dr(2)
                    End If

                    ' The price starts at -1, so a missing or non-numeric price leaves
                    ' AddProduct's catalogue or converted price in place.
                    Dim Price As Double = -1
                    If tb.Columns.Count > 3 Then
                        If IsDBNull(dr(3)) = False AndAlso IsNumeric(dr(3)) Then
                            Price = dr(3)
                        End If
                    End If

                    Dim Unit As String = ""
                    ' The optional columns are read only when the table is wide enough, so a sheet
                    ' with only code, name and quantity still imports.
                    If tb.Columns.Count > 4 Then
                        Unit = dr(4).ToString
                    End If

                    Dim f_Discount As Double = 0
                    If tb.Columns.Count > 5 Then
                        If IsDBNull(dr(5)) = False AndAlso IsNumeric(dr(5)) Then
                            f_Discount = dr(5)
                        End If
                    End If

                    Dim m_Discount As Double = 0
                    If tb.Columns.Count > 6 Then
                        If IsDBNull(dr(6)) = False AndAlso IsNumeric(dr(6)) Then
                            m_Discount = dr(6)
                        End If
                    End If

                    Dim note As String = ""
                    If tb.Columns.Count > 7 Then
                        note = dr(7).ToString
                    End If

                    ' IsImport True lets a positive sheet price override the converted price.
                    ' Subtotal and focus are off here because SubTotal runs once after the loop.
                    AddProduct(Product_ID, Qty, Price, False, False, Unit, f_Discount, m_Discount, note, True)
                End If
            End If
            i = i + 1
        Next
        SubTotal()
    End Sub

    Private Sub FocusGrid(Optional ByVal sCol As String = "f_Quantity")
        Try
            ' A non-empty s_Columns overrides the requested column.
            If Not s_Columns = "" Then sCol = s_Columns
            ' Activates the chosen cell of the last row and, if it can be edited, enters edit mode
            ' with its text selected. Any exception, such as indexing an empty grid, is swallowed.
            grid.Rows(grid.Rows.Count - 1).Activated = True
            grid.Rows(grid.Rows.Count - 1).Cells(sCol).Activated = True
            If grid.ActiveCell.CanEnterEditMode Then
                grid.PerformAction(UltraGridAction.EnterEditMode)
                grid.Rows(grid.Rows.Count - 1).Cells(sCol).IsInEditMode = True
                grid.Rows(grid.Rows.Count - 1).Cells(sCol).SelectAll()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub LoadPaymentTerm()
        cboPaymentTerm.DisplayMember = "s_Name"
        cboPaymentTerm.ValueMember = "s_ID"
        cboPaymentTerm.DataSource = b.getListPaymentTerm
        ' If the bound list selects nothing or "-1", the second row (index 1) is activated, but
        ' only when there are at least two rows.
        If cboPaymentTerm.Value Is Nothing Or cboPaymentTerm.Value = "-1" Then
            If cboPaymentTerm.Rows.Count > 1 Then cboPaymentTerm.Rows(1).Activate()
        End If

    End Sub

    Private Sub LoadCombo()
        ' Setup order: currency formats, payment terms (same logic as LoadPaymentTerm), employees,
        ' object groups, and objects only if not yet bound. Then the tax list, stores and finally
        ' product groups.
        LoadFormatCurr("Buy", FormatPrice, FormatTotalRow, FormatTotal)

        cboPaymentTerm.DisplayMember = "s_Name"
        cboPaymentTerm.ValueMember = "s_ID"
        cboPaymentTerm.DataSource = b.getListPaymentTerm
        If cboPaymentTerm.Value Is Nothing Or cboPaymentTerm.Value = "-1" Then
            If cboPaymentTerm.Rows.Count > 1 Then cboPaymentTerm.Rows(1).Activate()
        End If
        ''#### nguoi ban hang
        FillEmployee(cboEmployee, "")

        LoadObjectGroup()

        '### khach hang
        If cboObject.DataSource Is Nothing Then LoadObject()

        ' The tax list starts with "-", which is selected by default, followed by fixed percent
        ' values.
        With cboTax
            .Items.Clear()
            .Items.Add("-")
            .Items.Add("0")
            .Items.Add("5")
            .Items.Add("8")
            .Items.Add("10")
            .Items.Add("15")
            .Items.Add("20")
            .SelectedIndex = 0
        End With

        '### cbo kho
        Dim tb As DataTable = getListStoreForUser()

        cboStore.DisplayMember = "s_Name"
        cboStore.ValueMember = "s_ID"
        cboStore.DataSource = tb.Copy
        cboStore1.DisplayMember = "s_Name"
        cboStore1.ValueMember = "s_ID"
        cboStore1.DataSource = tb.Copy

        GridStore.DisplayMember = "s_Name"
        GridStore.ValueMember = "s_Name"
        GridStore.DataSource = tb.Copy()

        ' Store choice follows a fixed order. The system default m_StoreDefault wins if it is
        ' still in the list. Otherwise the remembered ChooseviewStoreImport setting is used if it
        ' still exists. Failing both, the first row is used.
        If m_StoreDefault = "" Then
            '### neu su dung chuc nang ghi nho kho xuat cuoi cung
            If My.Settings.ChooseviewStoreImport Is Nothing Then 'chua tung chon kho
                If cboStore.Rows.Count > 0 AndAlso cboStore1.Rows.Count > 0 Then
                    cboStore.Rows(0).Selected = True
                    cboStore1.Rows(0).Selected = True
                End If
            Else
                Dim kho As DataRow() = tb.Select("s_ID='" & My.Settings.ChooseviewStoreImport.ToString.Replace("'", "''") & "'")
                ' The remembered store is no longer in the list, so both combos fall back to their
                ' first row.
                If kho.Length = 0 Then
                    If cboStore.Rows.Count > 0 Then
                        cboStore.Rows(0).Selected = True
                        cboStore1.Rows(0).Selected = True
                    End If
                Else ' neu kho chon mac dinh ko bi xoa
                    cboStore.Value = My.Settings.ChooseviewStoreImport
                    cboStore1.Value = My.Settings.ChooseviewStoreImport

                End If
            End If
        Else 'uu tien chon kho o tham so he thong neu tham so he thong la khac rong 
            ' This branch sets only cboStore, leaving cboStore1 unchanged.
            Dim kho As DataRow() = tb.Select("s_ID='" & m_StoreDefault.Replace("'", "''") & "'")
            If kho.Length > 0 Then
                cboStore.Value = m_StoreDefault
            Else
                If cboStore.Rows.Count > 0 Then cboStore.Rows(0).Activated = True
            End If
        End If

        '### Load group
        LoadProductGroup()

    End Sub

    Private Sub LoadProductGroup()
        cboGroup.DisplayMember = "s_Name"
        cboGroup.ValueMember = "s_ID"
        Dim Tb As DataTable = b.getListGroup
        cboGroup.DataSource = Tb
        ' With b_IsMemberGroup, m_isEmptyList 1 forces "-2". Mode 0 also forces "-2" when
        ' NoUseListProductImport is set. Otherwise mode 0 reuses the saved group if it still
        ' exists, or else picks the second row when there is more than one row, or the first row.
        If b_IsMemberGroup Then
            Select Case m_isEmptyList
                Case 0  'mac dinh
                    If My.Settings.NoUseListProductImport Then
                        cboGroup.Value = "-2"
                        Exit Sub ' khong su dung chi nguoi dung moi tick chon
                    End If
                    'neu nhom luu trong cau hinh, tuc la phieu gan nhat hoac mac dinh duoc chon
                    If My.Settings.ChooseviewGroupImport <> "" Then
                        'tim xem co nhom khong, neu khong thi lay nhom trong danh sach
                        If Tb.Select("s_ID='" & My.Settings.ChooseviewGroupImport.Replace("'", "''") & "'").Length > 0 Then
                            cboGroup.Value = My.Settings.ChooseviewGroupImport
                        Else 'lay nhom cho dau nếu có thì lấy nhóm khác "Chưa xác định"
                            If cboGroup.Rows.Count > 0 Then
                                If cboGroup.Rows.Count > 1 Then
                                    cboGroup.Rows(1).Selected = True
                                Else
                                    cboGroup.Rows(0).Selected = True
                                End If
                            End If
                        End If
                    Else 'neu la lan dau
                        If cboGroup.Rows.Count > 1 Then
                            cboGroup.Rows(1).Selected = True
                        ElseIf cboGroup.Rows.Count > 0 Then
                            cboGroup.Rows(0).Selected = True
                        End If
                    End If
                Case 1 ' du lieu rong
                    cboGroup.Value = "-2"
            End Select
        Else
            ' Without b_IsMemberGroup, the first group row is simply activated.
            If cboGroup.Rows.Count > 0 Then cboGroup.Rows(0).Activated = True
        End If
    End Sub
    '########################### PRODUCT ###########################
    Private Sub LoadProduct()
        ' Without a selected group there is nothing to filter by, so the product grid keeps its
        ' current data.
        If cboGroup.Value Is Nothing Then Exit Sub
        Dim pGroupID As String = CStr(cboGroup.Value)
        GridProduct.DataSource = DanhSachHangHoa(pGroupID, OptionAddOrNew.None, "", False, False, "", False, False, False)

        ' The first product row is activated before the status label and column chooser are
        ' refreshed.
        If GridProduct.Rows.Count > 0 Then GridProduct.Rows(0).Activated = True
        SetLabelStatus()
        ShowColumnChoose()
    End Sub
    Private Sub LoadUnit(Optional ByVal ProID As String = "")
        ' With no group selected, "-2" is used. Units are loaded only when the group is not "-2"
        ' or a product ID is given; otherwise GridUnit keeps its previous data source.
        Dim GroupID As String = "-2"
        If Not cboGroup.Value Is Nothing Then GroupID = CStr(cboGroup.Value)

        GridUnit.ValueMember = "s_Unit"
        GridUnit.DisplayMember = "s_Unit"
        If GroupID <> "-2" Or ProID <> "" Then
            GridUnit.DataSource = clsPro.getListUnitImport("", GroupID, ProID)
        End If

    End Sub
End Class
