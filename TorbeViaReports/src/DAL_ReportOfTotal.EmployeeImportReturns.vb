' Builds per-session report tables of sales, export and return-import totals. Each public method
' deletes the rows keyed by the caller's CPUID, refills them with aggregated INSERT…SELECT
' batches, and the two ImportReturn reports then read that ID's rows back as a DataTable. Filters
' come from optional arguments, where an empty string (and in the report methods also "-1") means
' no filter. Shared class state switches filtering to caller-stored product or customer selections
' or to branch-permission clauses: IsProSelectOption, IsObjSelectOption and IsMultichinhanh. The
' two private helpers fill rptTotalOrderProduct and rptListProduct with the same keyed-by-ID
' pattern.
Imports System.Data.SqlClient
Imports TorbeVia.DAL
Partial Public Class DAL_ReportOfTotal
    Inherits DALSQL

    ''' <summary>
    ''' Adds one employee/product amount into rptTotalOrderProduct for session ID. It inserts a new
    ''' row when none matches ID, empID and Product_ID, and otherwise accumulates into the existing
    ''' row. Returns execSQL's result.
    ''' </summary>
    Private Function CapNhatHangXuatkhac_NV(ByVal ID As String, ByVal empID As String, ByVal Product_ID As String, ByVal Unit As String, ByVal Qty As Double, ByVal TotalOrder As Double, ByVal m_Discount As Double, ByVal TotalImport As Double) As Boolean
        Dim str = ""
        Dim arrSQLPara(8) As SqlParameter
        arrSQLPara(0) = New SqlParameter("@Product_ID", Product_ID)
        arrSQLPara(1) = New SqlParameter("@ID", ID)
        arrSQLPara(2) = New SqlParameter("@empID", empID)
        ' The lookup decides between insert and update. The matched row's s_ID is then used as the
        ' update key.
        str = "Select * from rptTotalOrderProduct where Object_ID=@empID and Product_ID=@Product_ID and ID=@ID"
        Dim tblRows As DataTable = Me.getTableSQL(str, arrSQLPara)
        ' These parameters are rebuilt as fresh objects for the write statement instead of reusing
        ' those already passed to getTableSQL.
        arrSQLPara(0) = New SqlParameter("@Product_ID", Product_ID)
        arrSQLPara(1) = New SqlParameter("@ID", ID)
        arrSQLPara(2) = New SqlParameter("@empID", empID)
        arrSQLPara(3) = New SqlParameter("@Unit", Unit)
        arrSQLPara(4) = New SqlParameter("@Qty", Qty)
        arrSQLPara(5) = New SqlParameter("@TotalOrder", TotalOrder)
        arrSQLPara(6) = New SqlParameter("@TotalImport", TotalImport)
        arrSQLPara(7) = New SqlParameter("@m_Discount", m_Discount)
        If tblRows.Rows.Count = 0 Then
            ' A new row starts with zero returns, total, balance and percentage. Only quantities,
            ' order total, discount and import total come from the arguments.
            str = "Insert into rptTotalOrderProduct(QtyReturn,ID,Object_ID,Product_ID,Unit,Qty,TotalOrder,m_Discount,m_Return,Total,TotalImport,m_Balance,f_Per)"
            str &= " values(0,@ID,@empID,@Product_ID,@Unit,@Qty,@TotalOrder,@m_Discount,0,0,@TotalImport,0,0) "
        Else
            ' Only the first matching row is updated when several share the same ID, employee and
            ' product.
            arrSQLPara(8) = New SqlParameter("@s_ID", tblRows.Rows(0).Item("s_ID"))
            ' On update only Qty and TotalImport grow, and Unit, TotalOrder and m_Discount are
            ' left as stored. isnull makes a NULL column count as 0. Example: stored Qty 5 and
            ' TotalImport 100, called with Qty 3 and TotalImport 40, gives 8 and 140.
            str = "Update rptTotalOrderProduct set Qty=isnull(Qty,0)+@Qty,TotalImport=isnull(TotalImport,0) + @TotalImport where s_ID=@s_ID"
        End If
        Return Me.execSQL(str, arrSQLPara)
    End Function
    ''' <summary>
    ''' Rebuilds rptListProduct for session CPUID as the distinct set of products ordered in the
    ''' date range. When isOther is set, it also adds products from the other-order tables. Empty
    ''' filter strings add no condition. execSQL's result is ignored.
    ''' </summary>
    Private Sub FillProduct_Employee(ByVal CPUID As String, ByVal fromDate As DateTime, ByVal toDate As DateTime, ByVal EmpID As String, ByVal Group_ID As String, ByVal Product_ID As String, ByVal isOther As Boolean, Optional ByVal maChiNhanh As String = "")
        Dim str = ""
        Dim arrSQLPara(6) As SqlParameter
        arrSQLPara(0) = New SqlParameter("@ID", CPUID)
        arrSQLPara(1) = New SqlParameter("@fromDate", fromDate)
        arrSQLPara(2) = New SqlParameter("@toDate", toDate)
        arrSQLPara(3) = New SqlParameter("@EmpID", EmpID)
        arrSQLPara(4) = New SqlParameter("@Group_ID", Group_ID)
        arrSQLPara(5) = New SqlParameter("@Product_ID", Product_ID)
        arrSQLPara(6) = New SqlParameter("@MaChiNhanh", maChiNhanh)
        ' The delete, the insert and the optional second insert are concatenated into one batch
        ' that runs in a single execSQL call.
        str = " Delete from rptListProduct where [ID]=@ID"
        str &= " Insert into rptListProduct([ID],Product_ID)"
        ' The join to ls_Employees keeps only orders whose s_EmployeeID matches an employee row.
        str &= " Select Distinct @ID,dt.s_Product_ID from V_OrderDetail dt, v_fullorder o, ls_Employees ls "
        str &= " where o.s_EmployeeID=ls.s_ID and dt.s_OrderID=o.s_ID  "
        ' These two datediff tests compare by calendar day, so both ends are inclusive and times
        ' of day are ignored. Example: fromDate 1st and toDate 3rd keep an order dated the 3rd at
        ' 23:00.
        str &= " and datediff(day,o.dt_OrderDate,@fromDate)<=0 and datediff(day,o.dt_OrderDate,@toDate)>=0"
        If maChiNhanh <> "" Then
            ' In this source the branch code is matched against v_fullorder.s_Col4, while the
            ' other-order query below matches Store_ID.
            str &= " And o.s_Col4=@MaChiNhanh"
        End If
        If EmpID <> "" Then
            str &= " and o.s_EmployeeID=@EmpID"
        End If
        ' When IsProSelectOption is set, the caller's stored selection in tmpProductSelected for
        ' the same ID replaces the group and product arguments entirely.
        If Not IsProSelectOption Then
            If Group_ID <> "" Then
                str &= " and dt.GroupKey=@Group_ID"
            End If

            If Product_ID <> "" Then
                str &= " and dt.s_Product_ID=@Product_ID"
            End If
        Else
            str &= " AND dt.s_Product_ID in (Select Product_ID from tmpProductSelected where [ID]=@ID)"
        End If

        If isOther Then
            str &= " Insert into rptListProduct([ID],Product_ID)"
            ' This second source takes its product group from ls_products.s_ProductGroupID rather
            ' than from a GroupKey column.
            str &= " Select Distinct @ID,dt.s_Product_ID from pr_OrderDetail_Other dt,ls_products ls, Ls_Order_other o, "
            str &= " Ls_Employees emp WHERE o.s_EmployeeID=emp.s_ID and dt.s_Product_ID=ls.s_ID and dt.s_OrderID=o.s_ID  "
            str &= " and datediff(day,o.dt_OrderDate,@fromDate)<=0 and datediff(day,o.dt_OrderDate,@toDate)>=0"
            If maChiNhanh <> "" Then
                str &= " And o.Store_ID=@MaChiNhanh"
            End If
            If EmpID <> "" Then
                str &= " and o.s_EmployeeID=@EmpID"
            End If
            If Not IsProSelectOption Then
                If Group_ID <> "" Then
                    str &= " and ls.s_ProductGroupID=@Group_ID"
                End If

                If Product_ID <> "" Then
                    str &= " and dt.s_Product_ID=@Product_ID"
                End If
            Else
                str &= " AND dt.s_Product_ID in (Select Product_ID from tmpProductSelected where [ID]=@ID)"
            End If
            ' This excludes products already added by the first insert in the same batch, so each
            ' product appears once per ID even when it occurs in both sources.
            str &= " and dt.s_Product_ID not in (Select Product_ID from rptListProduct where [ID]=@ID)"
        End If
        execSQL(str, arrSQLPara)
    End Sub

    ''' <summary>
    ''' Fills rptProductOrder for session CPUID with one row per product. Qty is the sum of export
    ''' quantities and QtyReturn the sum of import quantities, both in the chosen unit. It returns
    ''' the rows with Total = Qty - QtyReturn, or Nothing when the fill fails.
    ''' </summary>
    Public Function rptTotalOrder_ImportReturn(ByVal CPUID As String, ByVal fromDate As DateTime, ByVal toDate As DateTime, ByVal Group_ID As String, ByVal Product_ID As String, ByVal isUnitDefault As Boolean, ByVal Unit As Integer, ByVal sUnit As String, ByVal Exchange As Double, ByVal MaChiNhanh As Integer, ByVal Branch_ID As String) As DataTable
        Dim arrSQLPara(7) As SqlParameter
        arrSQLPara(0) = New SqlParameter("@ID", CPUID)
        arrSQLPara(1) = New SqlParameter("@fromDate", fromDate)
        arrSQLPara(2) = New SqlParameter("@toDate", toDate)
        arrSQLPara(3) = New SqlParameter("@sUnit", sUnit)
        arrSQLPara(4) = New SqlParameter("@Exchange", Exchange)
        arrSQLPara(5) = New SqlParameter("@Group_ID", Group_ID)
        arrSQLPara(6) = New SqlParameter("@Product_ID", Product_ID)
        arrSQLPara(7) = New SqlParameter("@MaChiNhanh", MaChiNhanh)


        Dim str As String = ""
        str = " Delete from rptProductOrder where ID=@ID"
        str &= " Insert into rptProductOrder (ID,Group_ID,Product_ID,ProductKey,Product_Name,Unit,Qty,QtyReturn)"
        Dim strGroup As String = ""
        ' With isUnitDefault, each product is joined to the unit table named by
        ' getTableNameUnit(Unit), and each movement is converted by v.Exchange/u.Exchange.
        ' Example: QOrder 24 with v.Exchange 1 and u.Exchange 12 gives 2.
        If isUnitDefault Then
            Dim tbName As String = getTableNameUnit(Unit)
            str &= " select @ID,ls.s_ProductGroupID,v.product_ID,ls.s_Product_ID,ls.s_Name,u.Unit, sum(v.QOrder*v.Exchange/u.Exchange) as Qty,"
            str &= " sum(v.QImport*v.Exchange/u.Exchange) as QtyReturn"
            str &= " from V_OLD_Thekho v join ls_Products ls on v.Product_ID=ls.s_ID "
            str &= " join [" & tbName & "] u On v.Product_ID=u.Product_Key"
            ' GROUP BY is kept aside and appended after the WHERE conditions, which are built
            ' below.
            strGroup = " Group by ls.s_ProductGroupID,v.product_ID,ls.s_Product_ID,ls.s_Name,u.Unit"
        Else
            ' Without the default unit, every product is labelled @sUnit and divided by the same
            ' caller-supplied @Exchange.
            str &= " select @ID,ls.s_ProductGroupID,v.product_ID,ls.s_Product_ID,ls.s_Name,@sUnit, sum(v.QOrder*v.Exchange/@Exchange) as Qty,"
            str &= " sum(v.QImport*v.Exchange/@Exchange) as QtyReturn"
            str &= " from V_OLD_Thekho v join ls_Products ls on v.Product_ID=ls.s_ID "
            strGroup = " Group by ls.s_ProductGroupID,v.product_ID,ls.s_Product_ID,ls.s_Name"
        End If
        ' Both movement codes are summed in one pass. The separate sums over QOrder and QImport
        ' split them into Qty and QtyReturn.
        str &= " where v.MaNghiepVu in ('XH','NHT') and datediff(day,v.DayMonth,@fromDate)<=0 and datediff(day,v.DayMonth,@toDate)>=0"
        If Not IsProSelectOption Then
            ' Product filters take precedence: a single product first, else a single group, else
            ' the group list returned by DanhsachNhomhang(Branch_ID). Only one of these is
            ' applied.
            If Product_ID <> "" AndAlso Product_ID <> "-1" Then
                str &= " and ls.s_ID=@Product_ID"
            ElseIf Group_ID <> "" AndAlso Group_ID <> "-1" Then
                str &= " and ls.s_ProductGroupID=@Group_ID"
            ElseIf Branch_ID <> "" Then
                str &= " and ls.s_ProductGroupID IN " & DanhsachNhomhang(Branch_ID)
            End If
        Else
            str &= " AND ls.s_ID in (Select Product_ID from tmpProductSelected where [ID]=@ID)"
        End If
        ' A non-zero MaChiNhanh restricts to that branch. Otherwise, when IsMultichinhanh is set,
        ' the clause from PhanQuyenChinhanh applies branch permissions on alias v.
        If MaChiNhanh <> 0 Then
            str &= " and v.MaChiNhanh=@MaChiNhanh"
        ElseIf IsMultichinhanh Then
            str &= PhanQuyenChinhanh("", "v")
        End If
        str &= strGroup
        str &= " order by ls.s_Name asc"

        If Not execSQL(str, arrSQLPara) Then
            Return Nothing
        End If
        ' Total is derived in the read-back. Example: Qty 10 and QtyReturn 3 give Total 7.
        str = " select Product_ID,ProductKey,Product_Name,Unit,Qty,QtyReturn,Qty-QtyReturn as Total"
        str &= " from rptProductOrder where ID=@ID"
        str &= " order by Product_Name asc"
        Dim tbl As DataTable = Me.getTableSQL(str, New SqlParameter() {New SqlParameter("@ID", CPUID)})
        Return tbl
    End Function

    ''' <summary>
    ''' Builds a per-customer, per-product report in rptProductOrder for session CPUID in three
    ''' steps. First it inserts export (XH) totals, then it updates those rows with return-import
    ''' (NHT) totals. Finally it inserts NHT-only pairs that have no export row. The second and
    ''' third steps depend on the first batch having completed. Returns the rows with net quantity
    ''' and value, or Nothing if either batch fails.
    ''' </summary>
    Public Function rptDetailOrder_ImportReturn(ByVal CPUID As String, ByVal ObjectGroup_ID As String, ByVal ObjectID As String, ByVal fromDate As DateTime, ByVal toDate As DateTime, ByVal Group_ID As String, ByVal Product_ID As String, ByVal isUnitDefault As Boolean, ByVal Unit As Integer, ByVal sUnit As String, ByVal Exchange As Double, ByVal uid As String, ByVal MaChiNhanh As Integer, ByVal Branch_ID As String) As DataTable
        Dim arrSQLPara(10) As SqlParameter
        arrSQLPara(0) = New SqlParameter("@ID", CPUID)
        arrSQLPara(1) = New SqlParameter("@fromDate", fromDate)
        arrSQLPara(2) = New SqlParameter("@toDate", toDate)
        arrSQLPara(3) = New SqlParameter("@sUnit", sUnit)
        arrSQLPara(4) = New SqlParameter("@Exchange", Exchange)
        arrSQLPara(5) = New SqlParameter("@Group_ID", Group_ID)
        arrSQLPara(6) = New SqlParameter("@Product_ID", Product_ID)
        arrSQLPara(7) = New SqlParameter("@ObjectGroup_ID", ObjectGroup_ID)
        arrSQLPara(8) = New SqlParameter("@ObjectID", ObjectID)
        arrSQLPara(9) = New SqlParameter("@uid", uid)
        arrSQLPara(10) = New SqlParameter("@MaChiNhanh", MaChiNhanh)


        Dim str As String = ""
        str = " Delete from rptProductOrder where ID=@ID"
        ' QtyReturn, m_Return and TotalOrder are inserted as 0 here and filled later by the NHT
        ' update.
        str &= " Insert into rptProductOrder (ID,[Object_ID],Group_ID,Product_ID,ProductKey,Product_Name,Unit,Qty,Price,total,QtyReturn,m_Return,TotalOrder)"
        Dim strGroup As String = ""
        ' The unit table name is resolved once, because the update and the second insert reuse it.
        Dim tbName As String = getTableNameUnit(Unit)
        If isUnitDefault Then
            str &= " select @ID,v.ObjectID,ls.s_ProductGroupID,v.product_ID,ls.s_Product_ID,ls.s_Name,u.Unit, sum(v.QOrder*v.Exchange/u.Exchange) as Qty,"
            ' Price is the average unit price converted into the report unit. Example: OriPrice 5
            ' at v.Exchange 1 with u.Exchange 12 gives 60. Total is OriPrice*QOrder and is not
            ' converted.
            str &= " avg(v.OriPrice*u.Exchange/v.Exchange) as Price,sum(v.OriPrice*v.QOrder) as Total,0,0,0"
            str &= " from V_OLD_Thekho v join ls_Products ls on v.Product_ID=ls.s_ID "
            str &= " join [" & tbName & "] u On v.Product_ID=u.Product_Key "
            str &= " join ls_Objects ob on v.ObjectID=ob.s_ID "
            strGroup = " Group by v.ObjectID,ls.s_ProductGroupID,v.product_ID,ls.s_Product_ID,ls.s_Name,u.Unit"
        Else
            str &= " select @ID,v.ObjectID,ls.s_ProductGroupID,v.product_ID,ls.s_Product_ID,ls.s_Name,@sUnit, sum(v.QOrder*v.Exchange/@Exchange) as Qty,"
            str &= " avg(v.OriPrice*@Exchange/v.Exchange) as Price,sum(v.OriPrice*v.QOrder) as Total,0,0,0"
            str &= " from V_OLD_Thekho v join ls_Products ls on v.Product_ID=ls.s_ID "
            str &= " join ls_Objects ob on v.ObjectID=ob.s_ID "
            strGroup = " Group by v.ObjectID,ls.s_ProductGroupID,v.product_ID,ls.s_Product_ID,ls.s_Name"
        End If
        str &= " where v.MaNghiepVu in ('XH') and datediff(day,v.DayMonth,@fromDate)<=0 and datediff(day,v.DayMonth,@toDate)>=0"
        ' Customer filter: a single customer group if given, else every user except "admin"
        ' (case-insensitive) is limited to the groups from DanhsachPhanquyenNhomKH(uid). A single
        ' customer is then applied if given. IsObjSelectOption replaces all of this with the
        ' stored customer list for CPUID.
        If Not IsObjSelectOption Then
            If ObjectGroup_ID <> "" AndAlso ObjectGroup_ID <> "-1" Then
                str &= " and ob.s_ObjectGroup_ID=@ObjectGroup_ID"
            ElseIf uid.ToLower <> "admin" Then
                str &= " and ob.s_ObjectGroup_ID in " & DanhsachPhanquyenNhomKH(uid)
            End If
            If ObjectID <> "" AndAlso ObjectID <> "-1" Then
                str &= " and v.ObjectID=@ObjectID"
            End If
        Else
            str &= " AND v.ObjectID in " & DanhSachChonKhachHang(CPUID)
        End If
        If Not IsProSelectOption Then
            ' Same precedence as the total report: product, else group, else the branch's group
            ' list.
            If Product_ID <> "" AndAlso Product_ID <> "-1" Then
                str &= " and ls.s_ID=@Product_ID"
            ElseIf Group_ID <> "" AndAlso Group_ID <> "-1" Then
                str &= " and ls.s_ProductGroupID=@Group_ID"
            ElseIf Branch_ID <> "" Then
                str &= " and ls.s_ProductGroupID IN " & DanhsachNhomhang(Branch_ID)
            End If
        Else
            str &= " AND ls.s_ID in (Select Product_ID from tmpProductSelected where [ID]=@ID)"
        End If
        If MaChiNhanh <> 0 Then
            str &= " and v.MaChiNhanh=@MaChiNhanh"
        ElseIf IsMultichinhanh Then
            str &= PhanQuyenChinhanh("", "v")
        End If
        str &= strGroup
        str &= " order by ls.s_Name asc"

        If Not execSQL(str, arrSQLPara) Then
            Return Nothing
        End If
        'update hang nhap kho
        str = " Update rptProductOrder set QtyReturn=t.QtyReturn,m_Return=t.Price,TotalOrder=t.Total"
        str &= " from ("
        If isUnitDefault Then
            str &= " select v.ObjectID,v.product_ID,sum(v.QImport*v.Exchange/u.Exchange) as QtyReturn,"
            str &= " avg(v.OriPrice*u.Exchange/v.Exchange) as Price,sum(v.OriPrice*v.QImport) as Total"
            str &= " from V_OLD_Thekho v join ls_Products ls on v.Product_ID=ls.s_ID "
            str &= " join [" & tbName & "] u On v.Product_ID=u.Product_Key"
            str &= " join ls_Objects ob on v.ObjectID=ob.s_ID "
            strGroup = " Group by v.ObjectID,v.product_ID,ls.s_Name"
        Else
            str &= " select v.ObjectID,v.product_ID,sum(v.QImport*v.Exchange/@Exchange) as QtyReturn,"
            str &= " avg(@Exchange*v.OriPrice/v.Exchange) as Price,sum(v.OriPrice*v.QImport) as Total"
            str &= " from V_OLD_Thekho v join ls_Products ls on v.Product_ID=ls.s_ID "
            str &= " join ls_Objects ob on v.ObjectID=ob.s_ID "
            strGroup = " Group by v.ObjectID,v.product_ID,ls.s_Name"
        End If
        str &= " where v.MaNghiepVu in ('NHT') and datediff(day,v.DayMonth,@fromDate)<=0 and datediff(day,v.DayMonth,@toDate)>=0"
        If Not IsObjSelectOption Then
            If ObjectGroup_ID <> "" AndAlso ObjectGroup_ID <> "-1" Then
                str &= " and ob.s_ObjectGroup_ID=@ObjectGroup_ID"
            ElseIf uid.ToLower <> "admin" Then
                str &= " and ob.s_ObjectGroup_ID in " & DanhsachPhanquyenNhomKH(uid)
            End If
            If ObjectID <> "" AndAlso ObjectID <> "-1" Then
                str &= " and v.ObjectID=@ObjectID"
            End If
        Else
            str &= " AND v.ObjectID in " & DanhSachChonKhachHang(CPUID)
        End If
        ' Unlike the export insert, group and product are both applied here when given, and the
        ' Branch_ID group list is not applied in this update.
        If Not IsProSelectOption Then
            If Group_ID <> "" AndAlso Group_ID <> "-1" Then
                str &= " and ls.s_ProductGroupID=@Group_ID"
            End If

            If Product_ID <> "" AndAlso Product_ID <> "-1" Then
                str &= " and ls.s_ID=@Product_ID"
            End If
        Else
            str &= " AND ls.s_ID in (Select Product_ID from tmpProductSelected where [ID]=@ID)"
        End If
        If MaChiNhanh <> 0 Then
            str &= " and v.MaChiNhanh=@MaChiNhanh"
        ElseIf IsMultichinhanh Then
            str &= PhanQuyenChinhanh("", "v")
        End If
        str &= strGroup
        str &= ") as t"
        ' Only rows of this session ID that share product and customer with an NHT aggregate are
        ' changed. Export rows with no returns keep the zeros from the insert.
        str &= " where rptProductOrder.product_ID=t.product_ID and rptProductOrder.Object_ID=t.ObjectID and rptProductOrder.ID=@ID"

        'insert nhung mat hang ko co trong xuat kho nhung co nhap kho
        str &= " Insert into rptProductOrder (ID,[Object_ID],Group_ID,Product_ID,ProductKey,Product_Name,Unit,Qty,Price,total,QtyReturn,m_Return,TotalOrder)"
        ' Pairs with returns but no exports get Qty, Price and total of 0, with the return figures
        ' in the last three columns.
        If isUnitDefault Then
            str &= " select @ID,v.ObjectID,ls.s_ProductGroupID,v.product_ID,ls.s_Product_ID,ls.s_Name,u.Unit,0,0,0,sum(v.QImport*v.Exchange/u.Exchange) as QtyReturn,"
            str &= " avg(v.OriPrice*u.Exchange/v.Exchange) as Price,sum(v.OriPrice*v.QImport) as Total"
            str &= " from V_OLD_Thekho v join ls_Products ls on v.Product_ID=ls.s_ID "
            str &= " join [" & tbName & "] u On v.Product_ID=u.Product_Key"
            str &= " join ls_Objects ob on v.ObjectID=ob.s_ID "
            strGroup = " Group by v.ObjectID,ls.s_ProductGroupID,v.product_ID,ls.s_Product_ID,ls.s_Name,u.Unit"
        Else
            str &= " select @ID,v.ObjectID,ls.s_ProductGroupID,v.product_ID,ls.s_Product_ID,ls.s_Name,@sUnit,0,0,0,sum(v.QImport*v.Exchange/@Exchange) as QtyReturn,"
            str &= " avg(@Exchange*v.OriPrice/v.Exchange) as Price,sum(v.OriPrice*v.QImport) as Total"
            str &= " from V_OLD_Thekho v join ls_Products ls on v.Product_ID=ls.s_ID "
            str &= " join ls_Objects ob on v.ObjectID=ob.s_ID "
            strGroup = " Group by v.ObjectID,ls.s_ProductGroupID,v.product_ID,ls.s_Product_ID,ls.s_Name"
        End If
        str &= " where v.MaNghiepVu in ('NHT') and datediff(day,v.DayMonth,@fromDate)<=0 and datediff(day,v.DayMonth,@toDate)>=0"
        If Not IsObjSelectOption Then
            If ObjectGroup_ID <> "" AndAlso ObjectGroup_ID <> "-1" Then
                str &= " and ob.s_ObjectGroup_ID=@ObjectGroup_ID"
            ElseIf uid.ToLower <> "admin" Then
                str &= " and ob.s_ObjectGroup_ID in " & DanhsachPhanquyenNhomKH(uid)
            End If
            If ObjectID <> "" AndAlso ObjectID <> "-1" Then
                str &= " and v.ObjectID=@ObjectID"
            End If
        Else
            str &= " AND v.ObjectID in " & DanhSachChonKhachHang(CPUID)
        End If
        If Not IsProSelectOption Then
            If Group_ID <> "" AndAlso Group_ID <> "-1" Then
                str &= " and ls.s_ProductGroupID=@Group_ID"
            End If

            If Product_ID <> "" AndAlso Product_ID <> "-1" Then
                str &= " and ls.s_ID=@Product_ID"
            End If
            ' The branch group list applies here only when neither group nor product was given.
            If (Group_ID = "" OrElse Group_ID = "-1") AndAlso (Product_ID = "" OrElse Product_ID = "-1") AndAlso Branch_ID <> "" Then
                str &= " and ls.s_ProductGroupID IN " & DanhsachNhomhang(Branch_ID)
            End If
        Else
            str &= " AND ls.s_ID in (Select Product_ID from tmpProductSelected where [ID]=@ID)"
        End If
        ' This skips customer/product pairs already present for this ID, which include every
        ' export row, so the update and this insert never both produce a row for the same pair.
        str &= " and not exists (select 1 from rptProductOrder r where r.ID=@ID and r.[Object_ID]=v.ObjectID and r.Product_ID=ls.s_ID)"
        If MaChiNhanh <> 0 Then
            str &= " and v.MaChiNhanh=@MaChiNhanh"
        ElseIf IsMultichinhanh Then
            str &= PhanQuyenChinhanh("", "v")
        End If
        str &= strGroup
        str &= " order by ls.s_Name asc"
        ' The same values are rebuilt as fresh parameter objects for the second batch instead of
        ' reusing those passed to the first execSQL call.
        arrSQLPara(0) = New SqlParameter("@ID", CPUID)
        arrSQLPara(1) = New SqlParameter("@fromDate", fromDate)
        arrSQLPara(2) = New SqlParameter("@toDate", toDate)
        arrSQLPara(3) = New SqlParameter("@sUnit", sUnit)
        arrSQLPara(4) = New SqlParameter("@Exchange", Exchange)
        arrSQLPara(5) = New SqlParameter("@Group_ID", Group_ID)
        arrSQLPara(6) = New SqlParameter("@Product_ID", Product_ID)
        arrSQLPara(7) = New SqlParameter("@ObjectGroup_ID", ObjectGroup_ID)
        arrSQLPara(8) = New SqlParameter("@ObjectID", ObjectID)
        arrSQLPara(9) = New SqlParameter("@uid", uid)
        arrSQLPara(10) = New SqlParameter("@MaChiNhanh", MaChiNhanh)

        If Not execSQL(str, arrSQLPara) Then
            Return Nothing
        End If
        ' isnull makes a missing side count as 0. Example: Qty 10, total 500, QtyReturn 2 and
        ' TotalOrder 100 give QtyReal 8 and TotalReal 400.
        str = " select Product_ID,ProductKey,Product_Name,Unit,Qty,Price,total,QtyReturn,m_Return,TotalOrder,isnull(Qty,0)-isnull(QtyReturn,0) as QtyReal,isnull(total,0)-isnull(TotalOrder,0) as TotalReal"
        str &= " from rptProductOrder where ID=@ID"
        str &= " order by Product_Name asc"
        Dim tbl As DataTable = Me.getTableSQL(str, New SqlParameter() {New SqlParameter("@ID", CPUID)})
        Return tbl

    End Function

    ''' <summary>
    ''' Fills rptProductOrder for session CPUID with per-product lines of one order-total document,
    ''' or of all documents when s_ID is empty. Each line splits the quantity into a secondary-unit
    ''' count and a base-unit remainder. Returns execSQL's result and reads nothing back.
    ''' </summary>
    Public Function rptTotalOrder(ByVal CPUID As String, ByVal s_ID As String) As Boolean
        Dim str As String = ""
        str &= " Delete from rptProductOrder where ID=@ID"
        ' Columns are filled by position. Qty receives the secondary-unit count and Unit that
        ' unit's name. QtyReturn receives the base-unit remainder, s_ItemID the main unit,
        ' s_Store_ID the order-total ID, and ProductKey/Product_ID receive s_Product_ID and
        ' Product_IDChar.
        str &= " Insert into rptProductOrder(ID,dt_OrderDate,Group_ID,s_Store_ID,ProductKey,Product_ID,Product_Name,Qty,Unit,QtyReturn,s_ItemID,f_Discount,Price,Total)"
        str &= " select @ID,ls.dt_DayMonth,v.GroupKey,ls.s_ID,v.s_Product_ID,v.Product_IDChar,v.Product_Name,"
        ' The quantity in base units is sum(f_Quantity*f_Convert), and the count is its integer
        ' division by f_ConvertedQuantity, formatted by str. Example: 27 pieces with a conversion
        ' of 12 give 2. Totals below one conversion give 0, and a missing unit row defaults the
        ' conversion to 1.
        str &= " case when sum(v.f_Quantity*v.f_Convert)>=isnull(u.f_ConvertedQuantity,1) then str(isnull(cast(sum(v.f_Quantity*v.f_Convert)as int)/cast(isnull(u.f_ConvertedQuantity,1)as int),0)) else 0 end as QtyPhu,"
        str &= " isnull(u.s_Unit,UM.UnitMain) as DVP,"
        ' The remainder uses the same integer cast. Example: 27 % 12 = 3 base units go into
        ' QtyReturn.
        str &= " isnull(cast(sum(v.f_Quantity*v.f_Convert) as int)% cast(isnull(u.f_ConvertedQuantity,1) as int),0) as QtyChinh,UM.UnitMain,"
        ' The discount is quantity-weighted. Example: 2 units at 10 and 3 at 5 give (20+15)/5 = 7.
        str &= " sum(v.f_Quantity*v.f_Discount)/sum(v.f_Quantity)as f_Discount,"
        ' The price is expressed per base unit by dividing the line value sum by the converted
        ' quantity sum.
        str &= " sum(v.f_Quantity*v.m_Price)/sum(v.f_Quantity*v.f_Convert) as m_Price,"
        str &= " sum(v.m_Total) as m_Total"
        ' The left joins keep an order-total document in the output even when it has no detail
        ' rows, with product columns NULL.
        str &= " from ls_ordertotal ls left join Pr_orderTotalDetail dt on ls.s_ID=dt.s_OrderTotal_ID"
        str &= " left join v_orderdetail v on dt.s_Order_ID=v.s_OrderID left join PR_Product_Units u on v.s_Product_ID=u.s_Product_ID"
        str &= " left join V_UnitMain UM on v.s_Product_ID=UM.Product_Key"
        ' Without s_ID no WHERE is added, so every order-total document is reported. The @s_ID
        ' parameter is still supplied.
        If s_ID <> "" Then
            str &= " where ls.s_ID=@s_ID"
        End If
        ' Grouping includes the unit row's conversion and name, so a product gets one line per
        ' matching PR_Product_Units row.
        str &= " Group by ls.dt_DayMonth,v.GroupKey,ls.s_ID,v.s_Product_ID,v.Product_IDChar,v.Product_Name,u.f_ConvertedQuantity,u.s_Unit,UM.UnitMain"

        Dim arrSQLPara(1) As SqlParameter
        arrSQLPara(0) = New SqlParameter("@s_ID", s_ID)
        arrSQLPara(1) = New SqlParameter("@ID", CPUID)

        Return Me.execSQL(str, arrSQLPara)
    End Function

End Class
