' Builds web versions of three sales summary reports by calling the matching rpt report methods
' and reshaping their output. The product and customer-product summaries then re-read
' rptTotalOrderProduct filtered on the uid they received, so uid is both the caller id and the key
' of the report rows. Results come back in a fixed table order, or as Nothing when a step fails.
Imports System.Data.SqlClient
Imports System.Data
Imports TorbeVia.DAL
Imports System.Data.OleDb
Imports System.Text.RegularExpressions
Partial Public Class DAL_ReportOfTotal
    Inherits DAL.DALSQL
#Region "Kinh Doanh"
#Region "Web"
    Public Function webTongketBanHang_Mathang(ByVal uid As String, ByVal fromDate As DateTime, ByVal toDate As DateTime, ByVal Group_ID As String, ByVal Product_ID As String, ByVal isOther As Boolean, ByVal isReturn As Boolean) As DataSet
        ' uid is passed twice, first and again near the end. This table becomes the second table
        ' of the returned set.
        Dim tbl As DataTable = Me.rptTongketBanHang_Mathang(uid, fromDate, toDate, Group_ID, Product_ID, True, 0, "", 1, isOther, isReturn, False, uid, "", "")
        If Not IsNothing(tbl) Then
            ' Counts report rows per product group. The left joins keep products with no default
            ' unit or group, and these fall into one group whose id, code and name are null. A
            ' product on three rows adds 3.
            Dim strSQL = "select g.s_ID as GroupId,g.s_ProductGroup_ID as GroupCode,g.s_Name as GroupName,count(r.Product_ID)as c"
            strSQL += " from rptTotalOrderProduct r left join V_DefaultUnitOrder u on r.Product_ID=u.Product_Key"
            strSQL += " left join Ls_ProductGroups g on u.Group_ID=g.s_ID"
            strSQL += " where r.ID=@uid group by g.s_ID,g.s_ProductGroup_ID,g.s_Name"
            strSQL += " order by g.s_Name"
            Dim t As DataTable = Me.getTableSQL(strSQL, New SqlParameter("@uid", uid))
            If Not IsNothing(t) Then
                Dim ds As New DataSet
                ' The group summary is table 0 and the product detail is table 1. If either query
                ' yields Nothing, the whole result is Nothing.
                ds.Tables.Add(t)
                ds.Tables.Add(tbl)
                Return ds
            End If
        End If
        Return Nothing
    End Function
    Public Function webTongketBanHang_KhachHang(ByVal uid As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, _
                    ByVal fromDate As DateTime, ByVal toDate As DateTime, ByVal isOther As Boolean, ByVal isReturn As Boolean) As DataTable
        ' Returns whatever the report method gives, including Nothing, without reshaping it.
        Dim t As DataTable = Me.rptTongketBanHang_KhachHang(uid, ObjectGroup_ID, Object_ID, fromDate, _
                     toDate, isOther, isReturn, False, uid, "")
        Return t
    End Function
    Public Function webTongketBanHang_KhachHang_Mathang(ByVal uid As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, _
                   ByVal fromDate As DateTime, ByVal toDate As DateTime, ByVal Group_ID As String, ByVal Product_ID As String, ByVal isOther As Boolean, ByVal isReturn As Boolean) As DataSet
        ' A False result returns Nothing without reading rptTotalOrderProduct.
        If Not Me.rptDetailProductOrder(uid, ObjectGroup_ID, Object_ID, fromDate, toDate, _
                                         Group_ID, Product_ID, True, 0, "", 1, isOther, isReturn, False, "", "", False, "", "") Then Return Nothing
        Dim ds As DataSet
        Dim strSQL As String = ""
        ' One batch holds two SELECTs: customers with their total quantity, then product lines per
        ' customer, linked by Object_ID = s_ID. The comma joins are inner joins, so report rows
        ' with no matching customer or product drop out.
        strSQL = "Select ls.s_ID,ls.s_Object_ID,ls.s_Name,ls.s_Address,ls.s_Phone1,Sum(r.Qty) as Qty"
        strSQL += " from ls_Objects ls, rptTotalOrderProduct r where r.[ID]=@ID and ls.s_ID=r.[Object_ID]"
        strSQL += " Group by ls.s_ID,ls.s_Object_ID,ls.s_Name,ls.s_Address,ls.s_Phone1 order by ls.s_Name" & vbNewLine
        strSQL += " Select rpt.[Object_ID],ls.Product_ID,ls.Product_Name,ls.Unit,"
        strSQL += " Sum(rpt.Qty) as Qty,Sum(rpt.TotalOrder) as TotalOrder,sum(rpt.m_Discount) as m_Discount,"
        strSQL += " Sum(rpt.QtyReturn) as QtyReturn,Sum(rpt.m_Return) as m_Return,sum(rpt.Total) as Total,sum(rpt.TotalImport) as TotalImport,sum(rpt.m_Balance) as m_Balance,"
        ' Per is balance as a percentage of import: a balance of 50 on an import of 200 gives 25.
        ' A zero import gives 0 instead of a division by zero.
        strSQL += " Per=case when sum(rpt.TotalImport)<>0 then 100*sum(rpt.m_Balance)/sum(rpt.TotalImport) else 0 end"
        strSQL += " from [V_DefaultUnitOrder] ls ,rptTotalOrderProduct rpt where  ls.Product_Key=rpt.Product_ID and rpt.[ID]=@ID"
        strSQL += " Group by rpt.[Object_ID],ls.Product_ID,ls.Product_Name,ls.Unit"
        strSQL += " Order by ls.Product_Name"
        ds = Me.getDatasetSQL(strSQL, New System.Data.SqlClient.SqlParameter("@ID", uid))
        Return ds

    End Function
#End Region
#End Region
End Class
