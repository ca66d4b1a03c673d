' Loads the detail lines of one order and turns them into MPR_OrderDetail objects.
' getListOrderDetailTmp runs a parameterised query that joins each detail row with its product,
' unit and store, sorted by i_Ordinal. GetInfoDetailTmp reads that table row by row and adds each
' object to one of two caller-supplied lists, chosen by its promotion flag.
Imports TorbeVia.Model
Imports TorbeVia.Ulti
Imports System.Data.SqlClient
Partial Public Class DALLS_Order
    Inherits DALSQL

    Function getListOrderDetailTmp(ByVal s_ID As String) As DataTable
        Dim sSql As String = ""
        sSql += " SELECT pro.s_Product_ID AS Product_IDchar, pro.s_Name AS Product_Name, dt.s_ID, dt.s_OrderID, dt.s_Product_ID, dt.f_Quantity,"
        ' Amount discount is per unit and comes off before quantity, then the percentage applies:
        ' price 100, m_Discount 10, qty 2, f_Discount 5 gives (90*2)*0.95 = 171. A NULL term
        ' counts as 0 for a discount and makes the total NULL otherwise.
        sSql += " dt.m_Price, dt.f_Discount, dt.m_Discount, dt.f_VAT, ((dt.m_Price - ISNULL(dt.m_Discount, 0)) * dt.f_Quantity) * (1 - ISNULL(dt.f_Discount, 0) / 100) AS m_Total, dt.s_Store_ID,"
        ' The unit name comes from PR_Product_Units when a match exists and otherwise falls back
        ' to the stored unit ID, while s_Unit_ID always keeps the raw ID.
        sSql += " ISNULL(u.s_Unit, dt.s_Unit) AS s_Unit, dt.s_Unit AS s_Unit_ID, dt.f_Convert, dt.s_Note, dt.i_Ordinal, dt.b_isPromotion, "
        sSql += " s.s_Name as StoreName,pro.f_taxVAT,pro.b_IsMaterial as IsNVL"
        sSql += " FROM dbo.PR_OrderDetails dt"
        ' Because this is an inner join, a detail row whose product is missing from LS_Products is
        ' left out of the result.
        sSql += " JOIN dbo.LS_Products pro ON pro.s_ID = dt.s_Product_ID"
        sSql += " LEFT JOIN dbo.PR_Product_Units u ON dt.s_Unit = u.s_ID"
        sSql += " LEFT JOIN ls_stores s on dt.s_Store_ID=s.s_ID"
        sSql += " where s_OrderID=@s_ID"
        sSql += " Order by i_Ordinal asc"
        Return getTableSQL(sSql, New SqlParameter("@s_ID", s_ID))
    End Function

    ''' <summary>
    ''' Both lists must already exist, because this sub only adds to them and never creates or
    ''' clears them.
    ''' </summary>
    Private Sub GetInfoDetailTmp(ByVal s_Order_ID As String, ByRef arrDetail As IList(Of MPR_OrderDetail), ByRef arrService As IList(Of MPR_OrderDetail))
        Dim dt As DataTable = getListOrderDetailTmp(s_Order_ID)
        ' With no table, both lists are returned unchanged.
        If (Not dt Is Nothing) Then
            For i As Integer = 0 To dt.Rows.Count - 1
                Dim objOrderDetail As New MPR_OrderDetail
                objOrderDetail.s_ID = dt.Rows(i)("s_ID")
                objOrderDetail.s_OrderID = dt.Rows(i)("s_OrderID")
                objOrderDetail.s_Product_ID = dt.Rows(i)("s_Product_ID")
                objOrderDetail.Product_IDchar = dt.Rows(i)("Product_IDchar")
                objOrderDetail.Product_Name = dt.Rows(i)("Product_Name")
                objOrderDetail.f_Quantity = dt.Rows(i)("f_Quantity")
                objOrderDetail.m_Price = CDbl(dt.Rows(i)("m_Price"))
                objOrderDetail.f_Convert = IsNull(dt.Rows(i)("f_Convert"), 1)
                ' Price per base unit, for example m_Price 120 with f_Convert 12 gives m_OriPrice
                ' 10.
                objOrderDetail.m_OriPrice = objOrderDetail.m_Price / objOrderDetail.f_Convert
                objOrderDetail.f_Discount = IsNull(dt.Rows(i)("f_Discount"), 0)
                objOrderDetail.m_Discount = CDbl(IsNull(dt.Rows(i)("m_Discount"), 0))
                objOrderDetail.f_VAT = IsNull(dt.Rows(i)("f_VAT"), 0)
                ' A NULL total from the query, for example from a NULL f_Quantity, ends up as 0
                ' here.
                objOrderDetail.m_Total = CDbl(IsNull(dt.Rows(i)("m_Total"), 0))
                objOrderDetail.s_Store_ID = IsNull(dt.Rows(i)("s_Store_ID"), "")
                objOrderDetail.s_Unit = IsNull(dt.Rows(i)("s_Unit"), "")
                objOrderDetail.s_Unit_ID = IsNull(dt.Rows(i)("s_Unit_ID"), "")
                objOrderDetail.s_Note = IsNull(dt.Rows(i)("s_Note"), "")
                ' Ordinals are renumbered by row position, so stored values 2, 5, 9 become 1, 2, 3
                ' in the same order.
                objOrderDetail.i_Ordinal = i + 1
                objOrderDetail.StoreName = IsNull(dt.Rows(i)("StoreName"), "")
                objOrderDetail.b_isPromotion = IsNull(dt.Rows(i)("b_isPromotion"), False)
                ' Promotion rows go to arrService and all other rows go to arrDetail.
                If (objOrderDetail.b_isPromotion = True) Then
                    arrService.Add(objOrderDetail)
                Else
                    arrDetail.Add(objOrderDetail)
                End If
            Next
        End If
    End Sub
End Class
