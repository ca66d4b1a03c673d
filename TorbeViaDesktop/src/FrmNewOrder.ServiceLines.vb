' Works out promotions for an order form: per-product discounts, bundled free products,
' order-level discounts and gift products, then price-level discounts. AddAllDiscount_Service
' groups the lines of `grid.DataSource` by product and passes each group to the discount lookups
' on `b`. It changes those lines in place and builds the promotion list bound to `GridService`
' through Addservice, calling SubTotal between steps so that later lookups see updated totals.
' CheckCKKM makes the same lookups but only reports whether any promotion applies. CheckCloseBook
' tests whether the order's dates fall in a closed period.
Imports TorbeVia.Model
Imports TorbeVia.Ulti
Imports System.Collections.Generic
Imports TorbeVia.BLL
Imports System.data
Imports Infragistics.Win.UltraWinGrid
Partial Public Class FrmNewOrder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds every promotion from scratch, so it can be called again after the order lines
    ''' change; the steps run in order because the order-level lookup reads the total left by the
    ''' first SubTotal.
    ''' </summary>
    Private Sub AddAllDiscount_Service()
        Try
            '-----------------Add Service------------------
            If Not b.checkDiscount(dtOrderDate.Value) Then Exit Sub
            If Me.grid.DataSource Is Nothing Then Exit Sub
            Dim tmp As Double = 0
            Dim Total As Double = 0
            Dim DiscountPercent As Double = 0
            Dim Discount As Double = 0
            Dim list1 As IList(Of MPR_OrderDetail) = New List(Of MPR_OrderDetail)
            ' A fresh empty list replaces earlier promotion rows, and Addservice exits at once
            ' unless `GridService` has a data source.
            GridService.DataSource = list1

            ' This is the grid's bound list itself, so the discount and total changes below go
            ' straight to the displayed order lines.
            Dim ListDetail As IList(Of MPR_OrderDetail) = Me.grid.DataSource
            ' Builds one row per product: Qty is in base units via f_Convert and Total is at list
            ' price. For example, 2 boxes with convert 12 plus 5 units with convert 1 of the same
            ' product give Qty 29.
            Dim dtQ As New DataTable
            dtQ.Columns.Add("Product_ID", GetType(String))
            dtQ.Columns.Add("Qty", GetType(Double))
            dtQ.Columns.Add("Total", GetType(Double))
            For Each row As MPR_OrderDetail In ListDetail
                ' Doubling apostrophes keeps an ID such as A'B from breaking the Select filter
                ' expression.
                Dim rows() As DataRow = dtQ.Select("Product_ID='" & row.s_Product_ID.Replace("'", "''") & "'")
                If rows.Length = 0 Then
                    Dim Rnew As DataRow = dtQ.NewRow
                    Rnew("Product_ID") = row.s_Product_ID
                    Rnew("Qty") = (row.f_Quantity * row.f_Convert)
                    Rnew("Total") = (row.f_Quantity * row.m_Price)
                    dtQ.Rows.Add(Rnew)
                Else
                    rows(0)("Qty") += (row.f_Quantity * row.f_Convert)
                    rows(0)("Total") += (row.f_Quantity * row.m_Price)
                End If
            Next
            For Each dr As DataRow In dtQ.Rows
                Dim bNorm As Boolean = b.CheckIsNorms(dr("Product_ID"), dtOrderDate.Value)
                Dim bx As Boolean = False
                ' bx starts False and is only tested in the ElseIf branch, after this lookup
                ' returns no rows.
                Dim dtDM As DataTable = b.getProductDiscount_DM(dr("Product_ID"), dr("Qty"), dtOrderDate.Value, True, bx)
                If Not dtDM Is Nothing AndAlso dtDM.Rows.Count > 0 Then
                    For Each row As MPR_OrderDetail In ListDetail
                        If row.s_Product_ID = dr("Product_ID") Then
                            ' A Per of -1 leaves this product's existing discounts unchanged.
                            If dtDM.Rows(0)("Per") <> -1 Then
                                row.m_Discount = dtDM.Rows(0)("Money")
                                row.f_Discount = dtDM.Rows(0)("Per")
                            End If
                        End If
                        ' Recomputed for every line on each pass, not only the matching product.
                        ' With qty 10, price 50, m_Discount 5, f_Discount 10 and f_Discount2 0,
                        ' the total is 10 × 45 × 0.9 = 405.
                        row.m_Total = (row.f_Quantity * (row.m_Price - row.m_Discount)) * (1 - row.f_Discount / 100) * (1 - row.f_Discount2 / 100)
                    Next
                ElseIf bx = True Then
                    ' No discount rows came back but bx is True, so this product's money and
                    ' percent discounts are cleared.
                    For Each row As MPR_OrderDetail In ListDetail
                        If row.s_Product_ID = dr("Product_ID") Then
                            row.m_Discount = 0
                            row.f_Discount = 0
                        End If
                        row.m_Total = (row.f_Quantity * (row.m_Price - row.m_Discount)) * (1 - row.f_Discount / 100) * (1 - row.f_Discount2 / 100)
                    Next
                End If
                '--------------------San Pham Kem-----------------------
                Dim dtK As DataTable = b.getProductDiscount_Enclose(dr("Product_ID"), dr("Qty"), dtOrderDate.Value, bNorm, True)
                ' Only consecutive rows with the same enclosed product are skipped, so the first
                ' of each run is used; a repeat that is not adjacent is handled again.
                Dim oldEnclose As String = ""
                For Each drr As DataRow In dtK.Rows
                    If oldEnclose = drr("s_EncloseProduct_ID") Then
                        Continue For
                    Else
                        Dim e_qty As Double = 0
                        Dim qty As Double = drr("f_Quantity")
                        ' Counts how many whole thresholds fit into the bought quantity. With
                        ' threshold 10, enclose quantity 1 and Qty 25, qty goes 10 → 20 → 30 and
                        ' e_qty ends at 2. The threshold must be positive for the loop to end.
                        While qty <= dr("Qty")
                            e_qty += drr("f_EncloseQuantity")
                            qty += drr("f_Quantity")
                        End While
                        ' If the first threshold already exceeds Qty, e_qty is 0 and Addservice is
                        ' still called with that 0.
                        Call Addservice(drr("s_EncloseProduct_ID".ToString), e_qty)
                        oldEnclose = drr("s_EncloseProduct_ID")
                    End If
                Next
            Next
            ' Totals are refreshed here so the discount read from txtTotalDiscount reflects the
            ' line discounts just applied.
            Call SubTotal(True)
            Discount = txtTotalDiscount.Text
            Dim dt As DataTable = b.getDiscount_PX(Discount, dtOrderDate.Value)
            If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                ' Per is checked before Money, and iLockDis records which one drives the discount:
                ' 1 for percent, 2 for money. When both are 0, the percent box is set to 0.
                If dt.Rows(0)("Per") <> 0 Then
                    iLockDis = 1
                    txtPercent.Text = dt.Rows(0)("Per")
                    Call SubTotalVAT_Dis(True, True)
                ElseIf dt.Rows(0)("Money") <> 0 Then
                    iLockDis = 2
                    txtMPercent.Text = Format(dt.Rows(0)("Money"), FormatTotal)
                    Call SubTotalVAT_Dis(True, True)
                Else
                    iLockDis = 1
                    txtPercent.Text = "0"
                    Call SubTotalVAT_Dis(True, True)
                End If
            End If

            ' Gift products are looked up with the same discount value, and their quantities are
            ' merged into the promotion list.
            Dim dtP As DataTable = b.getDiscountProduct(Discount, dtOrderDate.Value)
            For Each dr As DataRow In dtP.Rows
                Dim tienSP As Double = dr("f_Quantity")
                Addservice(dr("s_Product_ID").ToString, tienSP)
            Next
            Me.GridService.Rows.Refresh(RefreshRow.FireInitializeRow)
            Dim cbo As String = "" : Dim cboID As String = ""
            ' The object group and ID stay empty when no customer row is active.
            If cboObject.ActiveRow IsNot Nothing AndAlso cboObject.ActiveRow.Index <> -1 Then
                If Not IsDBNull(cboObject.ActiveRow.Cells("s_ObjectGroup_ID").Value) Then
                    cbo = cboObject.ActiveRow.Cells("s_ObjectGroup_ID").Value.ToString
                End If
                If Not IsDBNull(cboObject.ActiveRow.Cells("s_ID").Value) Then
                    cboID = cboObject.ActiveRow.Cells("s_ID").Value.ToString
                End If
            End If
            Dim Level_ID As String = ""
            ' A price level is only used when mbc.b_ApplyPrice is set and a price row is selected.
            If mbc.b_ApplyPrice AndAlso cboPrice.ActiveRow IsNot Nothing Then
                Level_ID = cboPrice.ActiveRow.Cells("Level_ID").Value
            End If

            For Each row As MPR_OrderDetail In ListDetail
                ' Price-level discounts only fill lines that still have no percent discount, so
                ' promotion percentages set above take priority.
                If row.f_Discount = 0 Then
                    Dim LPrice As MProduct = GetPriceLevel(row.s_Product_ID, Level_ID, cbo, cboID)
                    If LPrice.b_Visible AndAlso LPrice.f_Discount > 0 Then
                        row.f_Discount = LPrice.f_Discount
                    End If
                End If
            Next
            ' A second SubTotal picks up the price-level discounts.
            Call SubTotal(True)
            If Me.GridService.Rows.Count = 0 Then
                GroupBottom2.Text = ""
                Exit Sub
            End If
            GroupBottom2.Text = "Có : " & Me.GridService.Rows.Count & " mặt hàng khuyến mãi."
        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        End Try
    End Sub

    ''' <summary>
    ''' Returns True at the first promotion found and changes no lines, though it still calls
    ''' SubTotal. If nothing is found, checkDiscount fails or an error is caught, the function
    ''' reaches its end without a Return and yields False.
    ''' </summary>
    Private Function CheckCKKM() As Boolean
        Try

            '-----------------Add Service------------------
            If Not b.checkDiscount(dtOrderDate.Value) Then Exit Function
            Dim tmp As Double = 0
            Dim Total As Double = 0
            Dim DiscountPercent As Double = 0
            Dim Discount As Double = 0
            Dim ListDetail As IList(Of MPR_OrderDetail) = Me.grid.DataSource
            Dim dtQ As New DataTable
            dtQ.Columns.Add("Product_ID", GetType(String))
            dtQ.Columns.Add("Qty", GetType(Double))
            dtQ.Columns.Add("Total", GetType(Double))
            For Each row As MPR_OrderDetail In ListDetail
                Dim rows() As DataRow = dtQ.Select("Product_ID='" & row.s_Product_ID.Replace("'", "''") & "'")
                If rows.Length = 0 Then
                    Dim Rnew As DataRow = dtQ.NewRow
                    Rnew("Product_ID") = row.s_Product_ID
                    Rnew("Qty") = (row.f_Quantity * row.f_Convert)
                    Rnew("Total") = (row.f_Quantity * row.m_Price)
                    dtQ.Rows.Add(Rnew)
                Else
                    rows(0)("Qty") += (row.f_Quantity * row.f_Convert)
                    rows(0)("Total") += (row.f_Quantity * row.m_Price)
                End If
            Next
            For Each dr As DataRow In dtQ.Rows
                Dim bNorm As Boolean = b.CheckIsNorms(dr("Product_ID"), dtOrderDate.Value)
                Dim bx As Boolean = False
                Dim dtDM As DataTable = b.getProductDiscount_DM(dr("Product_ID"), dr("Qty"), dtOrderDate.Value, True, bx)
                If Not dtDM Is Nothing AndAlso dtDM.Rows.Count > 0 Then
                    For Each row As MPR_OrderDetail In ListDetail
                        If row.s_Product_ID = dr("Product_ID") Then
                            ' Counts only when an order line matches the product and the discount
                            ' row is not the -1 marker.
                            If dtDM.Rows(0)("Per") <> -1 Then
                                Return True
                            End If
                        End If
                    Next
                End If
                '--------------------San Pham Kem-----------------------
                Dim dtK As DataTable = b.getProductDiscount_Enclose(dr("Product_ID"), dr("Qty"), dtOrderDate.Value, bNorm, True)
                Dim oldEnclose As String = ""
                For Each drr As DataRow In dtK.Rows
                    If oldEnclose = drr("s_EncloseProduct_ID") Then
                        Continue For
                    Else
                        Dim e_qty As Double = 0
                        Dim qty As Double = drr("f_Quantity")
                        ' The loop body returns straight away, so this acts as a test that the
                        ' first enclose threshold is within the bought quantity.
                        While qty <= dr("Qty")
                            Return True
                        End While
                    End If
                Next
            Next
            Call SubTotal(True)
            Discount = txtTotalDiscount.Text
            Dim dt As DataTable = b.getDiscount_PX(Discount, dtOrderDate.Value)
            If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                If dt.Rows(0)("Per") <> 0 Then
                    Return True
                ElseIf dt.Rows(0)("Money") <> 0 Then
                    Return True
                End If
            End If
            Dim dtP As DataTable = b.getDiscountProduct(Discount, dtOrderDate.Value)
            For Each dr As DataRow In dtP.Rows
                Dim tienSP As Double = dr("f_Quantity")
                ' Only a positive gift quantity counts as a promotion.
                If tienSP > 0 Then
                    Return True
                End If

            Next
        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        End Try
    End Function

    ''' <summary>
    ''' Merges by product ID: an existing promotion line gets Qty added, otherwise a new line is
    ''' appended. Nothing happens until `GridService` has a data source.
    ''' </summary>
    Private Sub Addservice(ByVal Product_ID As String, ByVal Qty As Double)
        If Me.GridService.DataSource Is Nothing Then Exit Sub
        Dim ListDetail As IList(Of MPR_OrderDetail) = Me.GridService.DataSource
        For i As Integer = 0 To ListDetail.Count - 1
            Dim row As MPR_OrderDetail = ListDetail(i)
            If row.s_Product_ID = Product_ID Then
                Dim tmp As MPR_OrderDetail = row
                tmp.f_Quantity += Qty
                Exit Sub
            End If
        Next
        ' Promotion lines carry price 0 and convert 1, so they add quantity but no money to the
        ' order.
        Dim entry As MPR_OrderDetail = New MPR_OrderDetail
        entry.s_Product_ID = Product_ID
        entry.f_Convert = 1
        entry.m_Price = 0
        entry.f_Quantity = Qty

        Dim ProItem As MProduct = clsPro.getInfo(Product_ID, False)
        entry.Product_IDchar = ProItem.s_Product_ID
        entry.Product_Name = ProItem.s_Name
        entry.s_Unit = ProItem.s_Unit
        entry.s_Unit_ID = ProItem.s_Unit
        entry.s_Specification = ProItem.s_Specification
        entry.s_Quantification = ProItem.s_Quantification
        entry.s_Color = ProItem.s_Color
        entry.i_Grossweight = ProItem.i_Grossweight
        entry.i_Netweight = ProItem.i_Netweight
        ' The ordinal is taken before Add, so the new line gets the next position after the
        ' current ones.
        entry.i_Ordinal = ListDetail.Count + 1
        entry.b_isPromotion = True
        ' The store is copied only when one is chosen; otherwise the line keeps no store.
        If Not cboStore.Value Is Nothing Then
            entry.s_Store_ID = cboStore.Value
            entry.StoreName = cboStore.Text
        End If
        ListDetail.Add(entry)
        Me.GridService.Rows.Refresh(RefreshRow.FireInitializeRow)
    End Sub

    ''' <summary>
    ''' When an existing order is edited (_ID not empty), the stored original date is checked first,
    ''' so moving an order out of a closed period is still caught. The current order date is checked
    ''' in every case.
    ''' </summary>
    Private Function CheckCloseBook() As Boolean
        If _ID <> "" Then
            If clsp.CheckCloseBook(BPublic.TypeNumber.Out_Product_Order, dtOLDDate, m_UIDLogin) Then
                Return True
            End If
        End If
        Return clsp.CheckCloseBook(BPublic.TypeNumber.Out_Product_Order, dtOrderDate.Value, m_UIDLogin)
    End Function
End Class
