' Fills and edits the detail grid and header fields of this form, either from a stored M_Hoadon
' record or from one or more orders. Each fill path first binds an empty table from
' b.getDetail("-1"), adds lines through AddRow, and then calls SubTotal. AddRow is the single
' place where VAT is applied and where the paired net and VAT-inclusive prices are derived. The
' methods share form-level state: ArrNumber, m_OrderID, m_ObjectID, tt and the grid's bound
' DataTable. Customer fields are filled through LoadInfoObj and LoadInfoObjVAT, and the ChObj
' check state decides whether the person fields or the company fields are used.
Imports System.IO
Imports TorbeVia.Model
Imports TorbeVia.BLL
Partial Public Class frmServicesPS
    Inherits System.Windows.Forms.Form

    'Edit


    Public Sub AddRow(ByVal Product_ID As String, ByVal Product_Name As String, ByVal Unit As String, ByVal Qty As Double, ByVal Price As Double, ByVal Note As String, ByVal Product_Name2 As String, Optional ByVal chuanloai As String = "")
        ' When no table is bound yet, an empty detail table is bound first, so the new row has the
        ' columns it needs.
        If grid.DataSource Is Nothing Then grid.DataSource = b.getDetail("")
        Dim dt As DataTable = CType(grid.DataSource, DataTable)
        ' The line's VAT rate comes from the product record when mbc.TaxPro is set, and is 0 if
        ' bPro.getID finds no product. Otherwise it comes from txtVAT, and is 0 when that box is
        ' blank or not numeric.
        Dim G_VAT As Double = 0
        If mbc.TaxPro Then
            Dim sRe As String = bPro.getID(Product_ID, "")
            If sRe <> "" Then
                Dim m As MProduct = bPro.getInfo(Product_ID, False)
                G_VAT = m.f_taxVAT
            End If
        Else
            If txtVAT.Text.Trim <> "" Then
                If IsNumeric(txtVAT.Text) Then
                    G_VAT = CDbl(txtVAT.Text)
                End If
            End If
        End If

        ' A second product name is looked up only when the caller passes none and a product ID
        ' exists.
        If Product_Name2 = "" AndAlso Product_ID <> "" Then
            Product_Name2 = bPro.getName2(Product_ID)
        End If
        ' With mbc.isSumQty set, an existing row with the same product, unit and price takes the
        ' extra quantity instead of a new row being added. The price compared is Price, or
        ' PriceTax when prices are entered with VAT. Quotes are doubled for the filter syntax, and
        ' the price is written in invariant culture so the decimal mark is a dot.
        If mbc.isSumQty Then
            Dim rowS As DataRow()
            If Not mbc.IsPriceVAT Then
                rowS = dt.Select("Product_ID='" & Product_ID.Replace("'", "''") & "' AND Unit='" & Unit.Replace("'", "''") & "' AND Price=" & Price.ToString(System.Globalization.CultureInfo.InvariantCulture))
            Else
                rowS = dt.Select("Product_ID='" & Product_ID.Replace("'", "''") & "' AND Unit='" & Unit.Replace("'", "''") & "' AND PriceTax=" & Price.ToString(System.Globalization.CultureInfo.InvariantCulture))
            End If
            ' Example: an existing row with Qty 2 and Price 50 receives Qty 3, giving Qty 5 and
            ' Total 250. The total is always recomputed from the net Price column, and this path
            ' returns before FocusQuantityGrid.
            If rowS.Length > 0 Then
                rowS(0)("Qty") = IsNull(rowS(0)("Qty"), 0) + Qty
                rowS(0)("Total") = CDbl(Format(rowS(0)("Qty") * rowS(0)("Price"), FormatTotalRow))
                Return
            End If
        End If
        Dim r As DataRow = dt.NewRow
        r("s_ID") = Guid.NewGuid.ToString
        r("Product_ID") = Product_ID
        r("Product_Name") = Product_Name
        r("Product_Name2") = Product_Name2
        r("chuanloai") = chuanloai
        r("Unit") = Unit
        r("f_VAT") = G_VAT
        ' A zero quantity leaves Qty unset rather than storing 0.
        If Qty <> 0 Then r("Qty") = Qty
        ' Lines with the IDs "+" and "-" are adjustment lines that carry only a Total, which is
        ' the amount with VAT removed. For example, 110 at 10% VAT gives 100.
        Select Case Product_ID
            Case "+", "-"
                r("Total") = Format(Price / (1 + (G_VAT / 100)), FormatTotalRow)
            Case Else
                ' Whichever price is entered, the other is derived from it. Price 100 at 10% VAT
                ' gives PriceTax 110; in IsPriceVAT mode, 110 entered gives Price 100.
                If Not mbc.IsPriceVAT Then
                    r("Price") = Price
                    r("PriceTax") = Format(Price * (1 + (G_VAT / 100)), FormatPrice)
                Else
                    r("PriceTax") = Price
                    r("Price") = Format(Price / (1 + (G_VAT / 100)), FormatPrice)
                End If
                ' The total uses the net Price. With no quantity, the total equals one unit's
                ' price.
                If Qty <> 0 Then
                    r("Total") = CDbl(Format((Qty) * r("Price"), FormatTotalRow))
                Else
                    r("Total") = CDbl(Format((r("Price")), FormatTotalRow))
                End If
        End Select
        r("Note") = Note
        dt.Rows.Add(r)
        FocusQuantityGrid()
    End Sub

    Private Sub LoadInfo(ByVal ID As String)

        ' A record with an empty s_ID counts as not found, and the form is left untouched.
        Dim m As M_Hoadon = b.getInfo(ID, True)
        If m.s_ID = "" Then
            Return
        End If
        ' When there is a company but no person name, ChObj is unchecked, so the company fields
        ' are the ones shown.
        If m.Object_Name = "" AndAlso m.Company <> "" Then
            ChObj.Checked = False
        End If

        ArrNumber = m.ArrNumber
        grid.DataSource = b.getDetail(m.s_ID)
        fEdit = True
        PassportNumber.Text = m.PassportNumber
        RelatedUnitCode.Text = m.RelatedUnitCode
        txtCCCD.Text = m.CCCD

        m_ObjectID = m.Object_ID
        m_OrderID = m.OrderID
        cbokyhieu.Text = m.SoHieuHD
        txtSoHD.Text = m.SoHD
        txtcompany.Text = m.Company
        ' A stored VAT of -1 is shown as an empty VAT box.
        If m.VAT = -1 Then
            txtVAT.Text = ""
        Else
            txtVAT.Text = m.VAT
        End If
        txtdiengiai.Text = m.Diengiai
        txtGuest.Text = m.Object_Name
        txtAddress.Text = m.Address
        txtEmail.Text = m.Email
        txtNote.Text = m.Note
        txtphone.Text = m.Phone
        txtTax.Text = m.MST
        txtFax.Text = m.Fax
        txtSID.Text = m.s_ID
        dtDate.Value = m.NgayHoadon
        SIDOLD = m.s_ID
        cboPayMent.Text = m.PayMent
        ' The four total boxes are written while iLock is 0, and iLock is set back to 1
        ' afterwards.
        iLock = 0
        txtPercent.Text = Format(m.f_Discount, "#,##0.##")
        txtMPercent.Text = Format(m.m_Discount, FormatTotal)
        txtTotalNoneTax.Text = Format(m.TotalNoneTax, FormatTotal)
        txtEndTotal.Text = Format(m.TotalTax, FormatTotal)
        txtThue.Text = Format(m.m_VAT, FormatTotal)
        iLock = 1
        ' When copying, the record ID is cleared, the date becomes the server date and the next
        ' invoice number is taken.
        If IsCopy Then
            txtSID.Text = ""
            dtDate.Value = ModMain.ngayserver
            SetDefaultSoHD()
        End If
        ' The upload check runs on the current txtSID, which is already empty after a copy.
        If b.CheckIsUpload(txtSID.Text) Then
            dtDate.Value = ModMain.ngayserver
        End If

    End Sub

    ''' <summary>
    ''' OrderID may hold several IDs separated by ";". The full string is kept in ArrNumber, and the
    ''' first ID sets m_OrderID and the customer.
    ''' </summary>
    Private Sub FillFromOrder_NotUse(ByVal OrderID As String)
        ArrNumber = OrderID
        Dim arr() As String = OrderID.Split(";")
        If arr.Length = 0 Then Return
        OrderID = arr(0)
        m_OrderID = OrderID
        Dim M_OR As MLS_Order = bOrd.getInfo(arr(0), False, False)
        If Not M_OR Is Nothing Then
            LoadInfoObj(M_OR.s_ObjectID)
            m_ObjectID = M_OR.s_ObjectID
        End If
        Dim isCode As Boolean = False
        ' When a file named txtCode.txt exists in the working directory, the product name is used
        ' as the line's product ID.
        If File.Exists("txtCode.txt") Then
            isCode = True
        End If
        'G_VAT
        txtVAT.Text = mbc.VATDefault.ToString
        Dim dt As DataTable = b.getDetail("-1")
        grid.DataSource = dt
        ' o is the sum of m_Ordertotal across all the listed orders, and it is compared with the
        ' form total later.
        Dim o As Double = 0
        If arr.Length = 1 Then
            o = CDbl(M_OR.m_Ordertotal)
        Else
            For Each it As String In arr
                If it <> "" Then
                    M_OR = bOrd.getInfo(it, False, False)
                    o += CDbl(M_OR.m_Ordertotal)
                End If
            Next
        End If

        Dim dtdetail As DataTable
        ' Detail lines are fetched for the whole ArrNumber list. The unit price is Total divided
        ' by Qty, so 300 over 4 gives 75, and it is 0 when Qty is 0.
        dtdetail = b.getProductDetail(ArrNumber)
        If dtdetail IsNot Nothing Then
            For Each row As DataRow In dtdetail.Rows
                Dim soluong As Double = CDbl(IsNull(row("Qty"), 0))
                Dim thanhtien As Double = CDbl(IsNull(row("Total"), 0))
                Dim dongia As Double = 0
                If soluong <> 0 Then dongia = CDbl(thanhtien / soluong)

                Dim product_id As String = row("s_Product_ID").ToString
                If isCode Then
                    product_id = row("s_Name").ToString
                End If

                AddRow(product_id, row("s_Name").ToString, row("s_Unit").ToString, soluong, dongia, "", row("GroupName").ToString)
            Next
        End If
        SubTotal()
        Dim e As Double
        Dim l As Double = 0
        If IsNumeric(txtEndTotal.Text) Then l = CDbl(txtEndTotal.Text)
        ' Any gap between the order totals and the computed end total becomes an adjustment line.
        ' For example, o 1000 with a total of 990 adds "+" with 10, while o 990 with a total of
        ' 1000 adds "-" with 10.
        e = o - l
        If e <> 0 Then
            If e > 0 Then
                AddRow("+", "Điều chỉnh VAT", "", 0, e, "", "")
            Else
                AddRow("-", "Chiết khấu giảm tiền hàng", "", 0, -e, "", "")
            End If
            SubTotal()
        End If
    End Sub


    ''' <summary>
    ''' This variant reads the orders with their detail lines. If the customer has a tax number,
    ''' ChObj is unchecked and the customer fields are filled again from that state.
    ''' </summary>
    Public Sub FillFromOrder_OLD(ByVal OrderID As String)
        Try
            ArrNumber = OrderID
            Dim arr() As String = OrderID.Split(";")
            If arr.Length = 0 Then Return
            OrderID = arr(0)
            Dim M_OR As MLS_Order = bOrd.getInfo(arr(0), True, False)

            LoadInfoObj(M_OR.s_ObjectID)
            m_OrderID = OrderID
            m_ObjectID = M_OR.s_ObjectID
            If m_ObjectID <> "" Then
                Dim O As MLS_Objects = bObj.getInfo(m_ObjectID, False)
                If O.s_TaxNo.Trim <> "" Then
                    ChObj.Checked = False
                End If
                LoadInfoObjVAT(O)
            End If
            'G_VAT
            txtVAT.Text = mbc.VATDefault.ToString
            Dim dt As DataTable = b.getDetail("-1")
            grid.DataSource = dt
            Dim isCode As Boolean = False
            If File.Exists("txtCode.txt") Then
                isCode = True
            End If
            ' tt collects the order totals for RepairDiff. A single order replaces tt, while
            ' several orders add onto its current value, which Clearinfo resets to 0.
            If arr.Length = 1 Then
                tt = CDbl(M_OR.m_Ordertotal)
                For Each it In M_OR.arrDetail
                    If Not isCode Then
                        Dim dongia As Double
                        ' The unit price subtracts the amount discount, then applies both line
                        ' percentages and the order percentage f_Per. Example: price 200, discount
                        ' 20, 10% and 0% line discounts, and f_Per 5 give 180 × 0.9 × 0.95 =
                        ' 153.9.
                        dongia = CDbl(it.m_Price - it.m_Discount) * (1 - (it.f_Discount / 100)) * (1 - (it.f_Discount2 / 100)) * (1 - (M_OR.f_Per / 100))
                        AddRow(it.Product_IDchar, it.Product_Name, it.s_Unit, it.f_Quantity, dongia, it.s_Note, "")
                    Else
                        Dim dongia As Double
                        dongia = CDbl(it.m_Price - it.m_Discount) * (1 - (it.f_Discount / 100)) * (1 - (it.f_Discount2 / 100)) * (1 - (M_OR.f_Per / 100))
                        AddRow(it.Product_Name, it.Product_IDchar, it.s_Unit, it.f_Quantity, dongia, it.s_Note, "")
                    End If
                Next
            Else
                For Each it As String In arr
                    If it <> "" Then
                        M_OR = bOrd.getInfo(it, True, False)
                        tt += CDbl(M_OR.m_Ordertotal)
                        For Each obj In M_OR.arrDetail
                            Dim dongia As Double
                            dongia = CDbl(obj.m_Price - obj.m_Discount) * (1 - (obj.f_Discount / 100)) * (1 - (obj.f_Discount2 / 100)) * (1 - (M_OR.f_Per / 100))
                            If Not isCode Then
                                AddRow(obj.Product_IDchar, obj.Product_Name, obj.s_Unit, obj.f_Quantity, dongia, obj.s_Note, "")
                            Else
                                AddRow(obj.Product_Name, obj.Product_IDchar, obj.s_Unit, obj.f_Quantity, dongia, obj.s_Note, "")
                            End If
                        Next
                    End If
                Next
            End If

            ' RepairDiff needs the totals that SubTotal produces, so it must come after it. Any
            ' exception is only shown in a message box.
            SubTotal()
            RepairDiff()

        Catch ex As Exception
            ModMain.ShowMsg(ex.Message, "Thông báo")
        End Try
    End Sub

    ''' <summary>
    ''' This does nothing under mbc.TaxPro or when RepairDiff.txt is absent. Otherwise the tax and
    ''' end-total boxes are forced to match tt, while the rows are left as they are. Example: tt
    ''' 1100, end total 1099 and pre-tax 1000 give tax 100 and an end total of 1100, and ChEdit is
    ''' checked.
    ''' </summary>
    Private Sub RepairDiff()
        If mbc.TaxPro Then Return
        If File.Exists("RepairDiff.txt") = False Then Return
        Dim e As Double
        Dim l As Double = 0
        If ModMain.IsNumber(txtEndTotal.Text) Then l = CDbl(txtEndTotal.Text)
        e = tt - l
        If e <> 0 Then
            ChEdit.Checked = True
            Dim noteeTax As Double = 0
            If ModMain.IsNumber(txtTotalNoneTax.Text) Then noteeTax = CDbl(txtTotalNoneTax.Text)
            txtThue.Text = Format(tt - noteeTax, FormatTotal)
            txtEndTotal.Text = Format(tt, FormatTotal)
        End If
    End Sub

    ''' <summary>
    ''' Only rows of tbProduct that are not deleted and have IsSelect true become lines, and a null
    ''' IsSelect counts as false. m_Price is passed to AddRow unchanged.
    ''' </summary>
    Public Sub FillSelectProductVAT(OrderID As String, tbProduct As DataTable)
        ArrNumber = OrderID
        Dim arr() As String = OrderID.Split(";")
        If arr.Length = 0 Then Return
        OrderID = arr(0)
        Dim M_OR As MLS_Order = bOrd.getInfo(arr(0), False, False)

        LoadInfoObj(M_OR.s_ObjectID)
        m_OrderID = OrderID
        m_ObjectID = M_OR.s_ObjectID

        txtVAT.Text = mbc.VATDefault.ToString
        Dim dt As DataTable = b.getDetail("-1")
        grid.DataSource = dt
        For Each dr As DataRow In tbProduct.Rows
            If dr.RowState <> DataRowState.Deleted Then
                Dim IsSelect As Boolean = CBool(IsNull(dr("IsSelect"), False))
                If IsSelect = True Then
                    Me.AddRow(CStr(dr("Product_IDchar")), CStr(dr("Product_Name")), CStr(dr("s_Unit")), CDbl(dr("f_Quantity")), CDbl(dr("m_Price")), CStr(dr("s_Note")), "")

                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Resets the header fields, the order and customer IDs and tt. It then binds an empty detail
    ''' table, sets the server date and takes the next invoice number.
    ''' </summary>
    Private Sub Clearinfo()
        fFirst = False
        PassportNumber.Text = ""
        RelatedUnitCode.Text = ""
        tt = 0
        txtCCCD.Text = ""

        txtdiengiai.Text = ""
        txtEmail.Text = ""
        ArrNumber = ""
        m_OrderID = ""
        txtGuest.Text = ""
        txtAddress.Text = ""
        txtphone.Text = ""
        txtFax.Text = ""
        txtcompany.Text = ""
        txtTax.Text = ""
        txtEndTotal.Text = "0"
        txtTotalNoneTax.Text = ""
        m_ObjectID = ""
        grid.DataSource = b.getDetail("-1")
        dtDate.Value = ModMain.ngayserver
        SetDefaultSoHD()
    End Sub

    Private Sub SetDefaultSoHD()
        Dim rs() As String
        ' The first element is used as the number only when the returned array has at least two
        ' elements.
        rs = b.getNextSoHD(cbokyhieu.Text, mbc.nCharTax)
        If rs.Length > 1 Then
            txtSoHD.Text = rs(0)
        End If
    End Sub

    ''' <summary>
    ''' Shows only the column whose key matches sColShow, ignoring case and surrounding spaces, and
    ''' hides the column headers. It does nothing when the combo has no data source.
    ''' </summary>
    Private Sub FormatLangCombo(ByRef cmb As Infragistics.Win.UltraWinGrid.UltraCombo, _
                                ByVal sColShow As String)
        If cmb.DataSource Is Nothing Then Exit Sub
        cmb.DisplayMember = sColShow
        Dim colName As String
        For i As Integer = 0 To cmb.DisplayLayout.Bands(0).Columns.Count - 1
            colName = cmb.DisplayLayout.Bands(0).Columns(i).Key
            If colName.Trim.ToLower <> sColShow.Trim.ToLower Then
                cmb.DisplayLayout.Bands(0).Columns(i).Hidden = True
            Else
                cmb.DisplayLayout.Bands(0).Columns(i).Hidden = False
            End If
        Next
        cmb.DisplayLayout.Bands(0).ColHeadersVisible = False
    End Sub

    Private Sub LoadInfoObjVAT(mObject As MLS_Objects)
        txtGuest.Text = ""
        txtcompany.Text = ""
        txtTax.Text = ""
        txtCCCD.Text = ""
        ' When ChObj is checked, the person name and CCCD are filled. Otherwise the tax number and
        ' the company are filled, and Company takes priority over s_Name when it is set.
        If ChObj.Checked = True Then
            txtGuest.Text = mObject.s_Name.Trim
            txtCCCD.Text = mObject.CCCD.Trim
        Else
            txtTax.Text = mObject.s_TaxNo.Trim
            txtcompany.Text = mObject.s_Name.Trim
            If mObject.Company <> "" Then
                txtcompany.Text = mObject.Company.Trim
            End If
        End If

        txtAddress.Text = mObject.s_Address.Trim
        ' Dots, dashes and spaces are removed from the first phone number. The second number is
        ' used only when the first ends up empty.
        txtphone.Text = mObject.s_Phone1.Trim.Replace(".", String.Empty).Replace("-", String.Empty).Replace(" ", String.Empty)
        If txtphone.Text.Trim = "" Then txtphone.Text = mObject.s_Phone2.Trim
        txtFax.Text = mObject.s_Fax.Trim
        txtEmail.Text = mObject.s_Email.Trim
    End Sub

    Private Sub LoadInfoObj(ObjID As String)
        ' Returns without changing the fields when no customer record is found.
        Dim mObject As MLS_Objects = bObj.getInfo(ObjID, False)
        If mObject Is Nothing Then Return
        LoadInfoObjVAT(mObject)
    End Sub

End Class
