' Builds two order reports from SQL queries through helpers inherited from DALSQL. The monthly
' sales report sums order lines per product per calendar month, then pivots them into one row per
' product with a quantity column and an amount column for each month. It then inserts a header row
' for each product group that sums its products and adds a grand-total row. It returns that table
' together with a table listing the month columns. The purchase-order report runs one batch of two
' selects with identical filters, returning order headers and their lines joined by a relation on
' s_ID.
Imports System.Data.SqlClient
Imports TorbeVia.DAL


Partial Public Class DAL_ReportOfOrder
    Inherits DALSQL

    Public Function rptChitietbanhang_theothang(ByVal CPUID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Group_ID As String, ByVal Product_ID As String, ByVal isUnitDefault As Boolean, ByVal Unit As Integer, ByVal sUnit As String, ByVal Exchange As Double, ByVal uid As String, ByVal machinhanh As Integer, ByVal Branch_ID As String) As DataSet
        ' The rounding precision comes from the first tblConfig row and defaults to "0". It is
        ' concatenated into the SQL Round call below, so it sets the decimals each line amount is
        ' rounded to before summing.
        Dim sFormatCur As String = "0"
        Dim iFormat As Boolean = False
        Dim dtFormatCur As DataTable = getTableSQL("Select cf.i_FormatCur from tblConfig cf")
        If dtFormatCur IsNot Nothing AndAlso dtFormatCur.Rows.Count > 0 Then
            iFormat = True
        End If
        If iFormat Then
            sFormatCur = dtFormatCur.Rows(0)("i_FormatCur").ToString()
        End If

        ' Moves the start back to the first day of its month: the 17th becomes the 1st via
        ' AddDays(-16). The formatted string is implicitly converted back to a Date, which drops
        ' any time part.
        fromDate = Format(fromDate.AddDays(1 - fromDate.Day), "yyyy-MM-dd")
        ' Snaps the end to the 1st of its month, adds one month and subtracts a day, giving that
        ' month's last day (the 28th for February in a non-leap year). Whole months are therefore
        ' always reported.
        toDate = Format(toDate.AddDays(1 - toDate.Day), "yyyy-MM-dd")
        Dim tmp As Date = toDate.AddMonths(1)
        toDate = tmp.AddDays(-1)
        ' Each SQL variant below references only some of these ten parameters.
        Dim _listPara(9) As SqlParameter
        _listPara(0) = New SqlParameter("@ID", CPUID)
        _listPara(1) = New SqlParameter("@Object_ID", Object_ID)
        _listPara(2) = New SqlParameter("@fromDate", fromDate)
        _listPara(3) = New SqlParameter("@toDate", toDate)
        _listPara(4) = New SqlParameter("@Group_ID", Group_ID)
        _listPara(5) = New SqlParameter("@Product_ID", Product_ID)
        _listPara(6) = New SqlParameter("@Exchange", Exchange)
        _listPara(7) = New SqlParameter("@sUnit", sUnit)
        _listPara(8) = New SqlParameter("@ObjectGroup_ID", ObjectGroup_ID)
        _listPara(9) = New SqlParameter("@uid", uid)
        Dim sSQL As String = ""
        Dim tblProduct As String = getTableNameUnit(Unit)
        sSQL = "Select M=Month(o.dt_OrderDate),Y=Year(o.dt_OrderDate),v.Group_ID, dt.s_Product_ID, v.Product_ID, v.Product_Name"

        ' With the default unit, quantity is converted by each product's own Exchange and
        ' Unit/Exchange become grouping columns. Otherwise every row uses the caller's unit and
        ' exchange. Example: 10 × f_Convert 1 / Exchange 12 ≈ 0.833.
        If isUnitDefault Then
            sSQL += " ,v.Unit, v.Exchange"
            sSQL += " ,Qty= Sum(dt.f_Quantity*dt.f_Convert/v.Exchange)"
        Else
            sSQL += " ,Unit=@sUnit,Exchange=@Exchange"
            sSQL += " ,Qty=Sum(dt.f_Quantity*dt.f_Convert/@Exchange)"
        End If
        ' Line amount = (price − discount) × quantity × (1 − f_Discount%) × (1 − f_Discount2%) ×
        ' (1 − order f_Per%). For example, 100 × 3 with f_Discount 10 and the rest 0 gives 270.
        sSQL += " ,Total=Sum(Round((dt.m_Price-dt.m_Discount)*dt.f_Quantity*(1-dt.f_Discount/100)*(1-dt.f_Discount2/100)*(1-o.f_Per/100)," & sFormatCur & "))"
        sSQL += " from v_fullorderDetails dt"
        ' With the product-selection option on, the join keeps only products stored under this
        ' CPUID, and the product filters further down are skipped.
        If IsProSelectOption Then
            sSQL += " JOIN (Select distinct Product_ID from tmpProductSelected where [ID]=@ID) as tmp ON dt.s_Product_ID=tmp.Product_ID"
        End If
        sSQL += " JOIN [" & tblProduct & "] v ON v.Product_key=dt.s_Product_ID"
        sSQL += " JOIN v_fullorder o ON dt.s_OrderID=o.s_ID"
        sSQL += " JOIN Ls_Objects ls ON o.s_ObjectID=ls.s_ID"
        sSQL += " Where " + getQueryDate(fromDate, toDate, "o.dt_OrderDate")
        ' An explicit branch number takes precedence; only when it is 0 does the permission-based
        ' branch filter apply, and then only in multi-branch mode.
        If Not machinhanh = 0 Then
            sSQL += " AND o.machinhanh=" & machinhanh
        Else
            If IsMultichinhanh Then
                sSQL += PhanQuyenChinhanh(uid, "o")
            End If
        End If
        ' Customer filters take precedence in this order: the selected-customer list, then a
        ' single object, then an object group. Failing those, any uid other than "admin"
        ' (case-insensitive) is limited to its permitted groups.
        If Not IsObjSelectOption Then
            If Not Object_ID = "" Then
                sSQL += " and o.s_ObjectID=@Object_ID"
            Else
                If Not ObjectGroup_ID = "" Then
                    sSQL += " and ls.s_ObjectGroup_ID=@ObjectGroup_ID"
                Else
                    If uid.ToLower <> "admin" Then
                        sSQL += " and ls.s_ObjectGroup_ID in " + DanhsachPhanquyenNhomKH(uid)
                    End If
                End If
            End If
        Else
            sSQL += " AND ls.s_ID in " + DanhSachChonKhachHang(CPUID)
        End If
        ' Product filters follow the same precedence: a single product, then a group, then the
        ' groups derived from Branch_ID.
        If Not IsProSelectOption Then
            If Not Product_ID = "" Then
                sSQL += " and dt.s_Product_ID=@Product_ID"
            Else
                If Not Group_ID = "" Then
                    sSQL += " and v.Group_ID=@Group_ID"
                Else
                    If Not Branch_ID = "" Then
                        sSQL += " and v.Group_ID IN " + DanhsachNhomhang(Branch_ID)
                    End If
                End If
            End If
        End If
        sSQL += " Group by Month(o.dt_OrderDate),Year(o.dt_OrderDate),v.Group_ID, dt.s_Product_ID, v.Product_ID, v.Product_Name"
        If isUnitDefault Then
            sSQL += " ,v.Unit, v.Exchange"
        End If
        ' Ordering by year then month makes the loop below add month columns chronologically, so
        ' the pivoted columns appear in time order.
        sSQL += " Order by Year(o.dt_OrderDate) asc,Month(o.dt_OrderDate) asc"

        Dim dtDetail As DataTable = getTableSQL(sSQL, _listPara)
        If dtDetail Is Nothing Then Return Nothing

        ' This pivot table has one row per product, keyed by s_Product_ID. tbl_tmpCol records
        ' every month column created, with iType "1" for quantity and "2" for amount.
        Dim tbl As New DataTable()
        tbl.Columns.Add("iType", GetType(String))
        tbl.Columns.Add("Group_ID", GetType(String))
        tbl.Columns.Add("s_Product_ID", GetType(String))
        tbl.Columns.Add("Product_ID", GetType(String))
        tbl.Columns("Product_ID").Caption = "Mã hàng"
        tbl.Columns.Add("Product_Name", GetType(String))
        tbl.Columns("Product_Name").Caption = "Tên hàng"
        tbl.Columns.Add("Unit", GetType(String))
        tbl.Columns("Unit").Caption = "ĐVT"
        tbl.PrimaryKey = New DataColumn(0) {tbl.Columns("s_Product_ID")}
        Dim tbl_tmpCol As New DataTable()
        tbl_tmpCol.Columns.Add("col")
        tbl_tmpCol.Columns.Add("iType")
        Dim dr As DataRow() = Nothing
        For Each r As DataRow In dtDetail.Rows
            Dim Qty As Double = r("Qty")
            Dim Total As Double = r("Total")
            Dim Month As String = r("M").ToString()
            Dim Year As String = r("Y").ToString()
            ' Month columns are named "M/Y" for amounts and "M/Y_SL" for quantities, with M
            ' unpadded, e.g. month 3 gives "3/…" and "3/…_SL".
            Dim sKey As String = Month + "/" + Year
            Dim sKey_SL As String = Month + "/" + Year + "_SL"
            If Not tbl.Columns.Contains(sKey_SL) Then
                tbl.Columns.Add(sKey_SL, GetType(Double))
                tbl_tmpCol.Rows.Add(sKey_SL, "1")
            End If
            If Not tbl.Columns.Contains(sKey) Then
                tbl.Columns.Add(sKey, GetType(Double))
                tbl_tmpCol.Rows.Add(sKey, "2")
            End If

            Dim Product_Key As String = r("s_Product_ID").ToString()
            dr = tbl.Select("s_Product_ID='" & Product_Key & "'")
            ' A product appears in several result rows, one per month. The first creates its pivot
            ' row, and later rows fill further month columns. IsNull treats a cell never filled as
            ' 0.
            If dr.Length = 0 Then
                Dim newR As DataRow = tbl.NewRow()
                newR("iType") = "1"
                newR("s_Product_ID") = Product_Key
                newR("Product_ID") = r("Product_ID")
                newR("Product_Name") = r("Product_Name")
                newR("Group_ID") = r("Group_ID")
                newR("Unit") = r("Unit")
                newR(sKey) = Total
                newR(sKey_SL) = Qty

                tbl.Rows.Add(newR)
            Else
                dr(0)(sKey_SL) = IsNull(dr(0)(sKey_SL), 0) + Qty
                dr(0)(sKey) = IsNull(dr(0)(sKey), 0) + Total
            End If
        Next

        ' The total columns are added after the loop so they sit after all month columns.
        tbl.Columns.Add("TotalQty", GetType(Double))
        tbl.Columns("TotalQty").Caption = "Tổng SL"
        tbl.Columns.Add("Total", GetType(Double))
        tbl.Columns("Total").Caption = "Tổng tiền"

        ' Groups are read in name order, so header rows appear alphabetically. Products whose
        ' Group_ID matches no LS_ProductGroups row are not carried into the output.
        Dim dt As DataTable = getTableSQL("Select * from LS_ProductGroups Order by s_Name")
        If dt Is Nothing Then Return Nothing
        ' The copy keeps the schema, including the dynamic month columns. After Clear it holds
        ' only rows added below: each group header followed by that group's products sorted by
        ' Product_Name.
        Dim tbl_G As DataTable = tbl.Copy
        tbl_G.Clear()
        Dim dr_Col1() As DataRow = tbl_tmpCol.Select("iType='1'")
        Dim dr_Col2() As DataRow = tbl_tmpCol.Select("iType='2'")
        For Each row As DataRow In dt.Rows
            dr = tbl.Select("Group_ID='" & row("s_ID").ToString() & "'", "Product_Name")
            If dr.Length > 0 Then
                Dim newR As DataRow = tbl_G.NewRow()
                newR("iType") = "0"
                newR("s_Product_ID") = row("s_ID")
                newR("Product_ID") = ""
                newR("Product_Name") = row("s_Name")
                newR("Group_ID") = row("s_ID")
                newR("Unit") = ""
                tbl_G.Rows.Add(newR)

                ' newR is already in tbl_G, but the reference stays live, so adding each product's
                ' month values into it updates the header row in place.
                For Each rH As DataRow In dr
                    tbl_G.ImportRow(rH)
                    For Each rColName As DataRow In dr_Col1
                        newR(rColName("col")) = IsNull(newR(rColName("col")), 0) + IsNull(rH(rColName("col")), 0)
                    Next
                    For Each rColName As DataRow In dr_Col2
                        newR(rColName("col")) = IsNull(newR(rColName("col")), 0) + IsNull(rH(rColName("col")), 0)
                    Next
                Next
            End If
        Next
        ' A grand-total row is added only when there are at least two group headers. It sums the
        ' header rows alone, so product rows are not counted twice.
        dr = tbl_G.Select("iType='0'")
        If dr.Length > 1 Then
            Dim newR1 As DataRow = tbl_G.NewRow()
            newR1("iType") = "2"
            newR1("s_Product_ID") = "2"
            newR1("Product_ID") = ""
            newR1("Product_Name") = "TỔNG CỘNG"
            newR1("Group_ID") = ""
            newR1("Unit") = ""
            For Each rH As DataRow In dr
                For Each rColName As DataRow In dr_Col1
                    newR1(rColName("col")) = IsNull(newR1(rColName("col")), 0) + IsNull(rH(rColName("col")), 0)
                Next
                For Each rColName As DataRow In dr_Col2
                    newR1(rColName("col")) = IsNull(newR1(rColName("col")), 0) + IsNull(rH(rColName("col")), 0)
                Next

            Next
            tbl_G.Rows.Add(newR1)
        End If

        ' Each row's totals are the sums of its month columns. Zero month cells are then set to
        ' DBNull so they show empty. TotalQty and Total stay 0 rather than null.
        For Each row As DataRow In tbl_G.Rows
            Dim TotalQty As Double = 0
            For Each rColName As DataRow In dr_Col1
                TotalQty += IsNull(row(rColName("col")), 0)
                If IsNull(row(rColName("col")), 0) = 0 Then
                    row(rColName("col")) = DBNull.Value
                End If
            Next
            row("TotalQty") = TotalQty

            Dim Total As Double = 0
            For Each rColName As DataRow In dr_Col2
                Total += IsNull(row(rColName("col")), 0)
                If IsNull(row(rColName("col")), 0) = 0 Then
                    row(rColName("col")) = DBNull.Value
                End If
            Next
            row("Total") = Total
        Next

        ' Table 0 holds the report rows and table 1 the month-column list a consumer needs to know
        ' which columns are quantities and which are amounts.
        Dim ds As New DataSet()
        ds.Tables.Add(tbl_G)
        ds.Tables.Add(tbl_tmpCol)

        Return ds
    End Function

    ''' <summary>
    ''' Returns two result sets from one batch. The first holds distinct orders and the second their
    ''' product lines with a state label, both under identical filters. The Datediff tests keep
    ''' order dates from fromDate through toDate by calendar day, ignoring time. isFinish selects
    ''' finished tracked orders, otherwise unfinished tracked ones with s_StateID 1.
    ''' </summary>
    Public Function rptPurchaseOrder_isFinish(ByVal s_Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal isFinish As Boolean, ByVal isLack As Boolean) As DataSet
        Dim sql As String = "select distinct s_ID,s_Order_ID,dt_OrderDate "
        sql += " from v_rptPurOrder where s_Object_ID=@s_Object_ID "
        sql += " and Datediff(day,dt_OrderDate,@fromDate)<=0 and Datediff(day,dt_OrderDate,@toDate)>=0 "
        If isFinish Then
            sql += " and b_isFinish=1 and b_isTrackOrder=1 "
        Else
            sql += " and b_isFinish=0 and s_StateID=1 and b_isTrackOrder=1 "
        End If
        ' With isLack, only lines with positive QtyInStock are kept, so the order list shrinks to
        ' orders having such lines.
        If isLack Then
            sql += " and QtyInStock > 0"
        End If
        sql += " select ProKey,s_Product_ID,ProName,s_Unit,Qty,QtySend,QtyInStock,"
        ' The label depends on the sign of QtyInStock: zero, negative or positive. A null
        ' QtyInStock matches no branch and gives NULL.
        sql += " case when QtyInStock = 0 then N'Xuất đủ' when QtyInStock < 0 then  N'Xuất vượt' when QtyInStock > 0 then  N'Xuất thiếu' end as State,s_ID  "
        sql += " from v_rptPurOrder where s_Object_ID=@s_Object_ID "
        sql += " and Datediff(day,dt_OrderDate,@fromDate)<=0 and Datediff(day,dt_OrderDate,@toDate)>=0 "
        If isFinish Then
            sql += " and b_isFinish=1 and b_isTrackOrder=1 "
        Else
            sql += " and b_isFinish=0 and s_StateID=1 and b_isTrackOrder=1 "
        End If
        If isLack Then
            sql += " and QtyInStock > 0"
        End If
        Dim __listPara(2) As SqlParameter
        __listPara(0) = New SqlParameter("@s_Object_ID", s_Object_ID)
        __listPara(1) = New SqlParameter("@fromDate", fromDate)
        __listPara(2) = New SqlParameter("@toDate", toDate)
        Dim ds As DataSet = getDatasetSQL(sql, __listPara)
        ' Relates each order (table 0) to its lines (table 1) on s_ID. Because both selects share
        ' the same filters, each line's s_ID is present among the order rows.
        ds.Relations.Add("Ref", ds.Tables(0).Columns("s_ID"), ds.Tables(1).Columns("s_ID"))
        Return ds
    End Function

End Class
