' Builds sales, import-return and payment reports for a caller-supplied session key (CPUID) by
' filling shared scratch tables and then reading them back as DataTables. Each method deletes the
' rows already stored under that key, inserts freshly filtered rows from the order, import-return
' or income sources, and then selects those rows. Filters are appended to the SQL text from
' class-level flags (IsEmpSelectOption, IsObjSelectOption, IsProSelectOption, IsMultichinhanh) and
' from helper methods that return SQL lists. The rptProductOrder methods all share one table keyed
' by [ID], so calling another of them with the same CPUID replaces the earlier report's rows.
Imports TorbeVia.DAL
Imports System.Data.SqlClient
Partial Public Class DAL_ReportOfOrder
    Inherits DALSQL
#Region "BC ban ben"
#Region "tra cuu Chi tiet mua hang"
    ''' <summary>
    ''' Writes one rptProductOrder row per order line and returns the rows through the
    ''' V_rptDetailProductOrder view. It returns Nothing if the delete/insert batch fails.
    ''' </summary>
    Public Function rptDetailProductOrder(ByVal CPUID As String, _
                                            ByVal ObjectGroup_ID As String, ByVal Object_ID As String, _
                        ByVal fromDate As Date, ByVal toDate As Date _
                        , ByVal Group_ID As String, ByVal Product_ID As String, _
                        ByVal isUnitDefault As Boolean, ByVal Unit As Integer, ByVal sUnit As String, ByVal Exchange As Double, _
                        ByVal uid As String, ByVal maChiNhanh As Integer, ByVal Nhanvien As String, ByVal Branch_ID As String, ByVal IsDefault As Boolean) As DataTable
        ' Format returns a string that is converted back to Date, which leaves only the calendar
        ' day. toDate is moved to the next day and compared with <, so the whole end day is
        ' included: an end date of the 10th keeps orders up to, but not including, midnight at the
        ' start of the 11th.
        fromDate = Format(fromDate, "yyyy-MM-dd")
        toDate = Format(toDate.AddDays(1), "yyyy-MM-dd")
        Dim sqlStr As String = ""
        ' Declares 12 slots, indices 0 to 11. Every slot is filled below, so this batch can use
        ' any of these names.
        Dim MyParam(11) As SqlParameter
        MyParam(0) = New SqlParameter("@ID", CPUID)
        MyParam(1) = New SqlParameter("@Object_ID", Object_ID)
        MyParam(2) = New SqlParameter("@fromDate", fromDate)
        MyParam(3) = New SqlParameter("@toDate", toDate)
        MyParam(4) = New SqlParameter("@Group_ID", Group_ID)
        MyParam(5) = New SqlParameter("@Product_ID", Product_ID)
        MyParam(6) = New SqlParameter("@Exchange", Exchange)
        MyParam(7) = New SqlParameter("@sUnit", sUnit)
        MyParam(8) = New SqlParameter("@ObjectGroup_ID", ObjectGroup_ID)
        MyParam(9) = New SqlParameter("@MaChiNhanh", maChiNhanh)
        MyParam(10) = New SqlParameter("@uid", uid)
        MyParam(11) = New SqlParameter("@Nhanvien", Nhanvien)

        ' The unit table name returned for Unit is spliced into the SQL inside brackets. It
        ' supplies the per-product Unit, Exchange and Group_ID used by the conversions and filters
        ' below.
        Dim TbNameUnit = getTableNameUnit(Unit)
        ' The delete and the insert run as one batch, so the session's old rows are removed before
        ' the new rows are written.
        sqlStr = "Delete from rptProductOrder where [ID]=@ID"

        sqlStr &= " Insert into rptProductOrder(s_ItemID,m_Return,QtyReturn,Productkey,[Object_ID],[ID], Group_ID, Product_ID, Product_Name"
        sqlStr &= " ,Unit, Exchange, Price, Qty"

        sqlStr &= " ,s_Order_ID, dt_OrderDate, f_Discount,f_Discount2, m_Discount, Total"
        sqlStr &= ",f_VAT,f_Per, s_EmployeeID,s_Note,s_Store_ID,s_Note2,TotalImport)"

        ' Columns map to the insert list by position, so both lists must change together. m_Return
        ' and QtyReturn are fixed at 0, s_Note2 receives the order note, and TotalImport receives
        ' dt.i_Ordinal.
        sqlStr &= " Select dt.s_ID,0,0,v.Product_key,o.s_ObjectID,@ID, v.Group_ID, v.Product_ID, v.Product_Name"
        If IsDefault = False Then
            If isUnitDefault Then
                ' Converts to the product's default unit. The quantity in base units is
                ' f_Quantity*f_Convert, which is then divided by v.Exchange. Example: 3 boxes with
                ' f_Convert 12, a price of 120 and v.Exchange 6 give Qty 6 and Price 60, so the
                ' line value of 360 is unchanged.
                sqlStr &= ",v.Unit, v.Exchange, v.Exchange*dt.m_Price/dt.f_Convert as Price,dt.f_Quantity*dt.f_Convert/v.Exchange as Qty"

            Else
                ' Same conversion, but into the unit name and exchange passed by the caller, so
                ' every product is shown in that one unit.
                sqlStr &= ",@sUnit, @Exchange, @Exchange*dt.m_Price/dt.f_Convert as Price,dt.f_Quantity*dt.f_Convert/@Exchange as Qty"

            End If
        Else
            ' IsDefault keeps the unit as entered on the line. The unit name comes from
            ' PR_Product_Units and falls back to the raw dt.s_Unit when there is no match.
            sqlStr &= ",isnull(u.s_Unit,dt.s_Unit), dt.f_Convert, dt.m_Price,dt.f_Quantity"
        End If


        sqlStr &= ",o.s_Order_ID, o.dt_OrderDate, dt.f_Discount, dt.f_Discount2"
        ' Net line value: the per-unit discount is taken off first, then each percentage. Example:
        ' price 100, m_Discount 10, qty 2, f_Discount 10, f_Discount2 0 and f_Per 5 give
        ' 90*2*0.9*1*0.95 = 153.9.
        sqlStr &= ",dt.m_Discount,(dt.m_Price-dt.m_Discount)*dt.f_Quantity*(1-dt.f_Discount/100)*(1-dt.f_Discount2/100)*(1-o.f_Per/100) as Total"
        sqlStr &= ",o.f_Vat,o.f_Per, o.s_EmployeeID,dt.s_Note,dt.s_Store_ID,o.s_Note,dt.i_Ordinal"
        sqlStr &= " FROM v_fullorderDetails dt"
        sqlStr &= " JOIN v_fullorder o ON dt.s_OrderID=o.s_ID"
        sqlStr &= " JOIN Ls_Objects ls ON o.s_ObjectID=ls.s_ID"
        ' This is a LEFT JOIN, but the Group_ID filters below compare v columns. When one of those
        ' filters applies, lines with no match in the unit table are dropped.
        sqlStr &= " LEFT JOIN [" & TbNameUnit & "] v ON v.Product_key=dt.s_Product_ID"
        sqlStr &= " Left JOIN PR_Product_Units u ON dt.s_Unit=u.s_ID"
        sqlStr &= " WHERE o.dt_OrderDate>=@fromDate and o.dt_OrderDate<@toDate"

        ' Employee filter. A named employee wins; "", "0" and "-1" all mean none. With no named
        ' employee, any user other than the trimmed, case-insensitive "admin" is limited to the
        ' permitted employee list. When the selection option is on, the list stored for CPUID is
        ' used instead.
        If Not IsEmpSelectOption Then
            If Not (Nhanvien = "" OrElse Nhanvien = "0" OrElse Nhanvien = "-1") Then
                sqlStr &= " AND o.s_EmployeeID=@Nhanvien"
            ElseIf uid.Trim.ToLower <> "admin" Then
                sqlStr &= " AND o.s_EmployeeID IN " & DanhsachPhanquyenNhanvien(uid)
            End If
        Else
            sqlStr &= " AND o.s_EmployeeID in " & DanhSachChonEmployee(CPUID)
        End If

        ' A non-zero branch filters to that branch. Zero means all branches, narrowed by
        ' PhanQuyenChinhanh on alias "o" only when multi-branch mode is on.
        If maChiNhanh <> 0 Then
            sqlStr &= " AND o.MaChiNhanh=@MaChiNhanh"
        ElseIf IsMultichinhanh Then
            sqlStr = sqlStr & PhanQuyenChinhanh("", "o")
        End If
        ' Customer filter in order of precedence: a single customer, then a customer group, then
        ' the groups permitted to a non-admin user. An admin with neither value set sees every
        ' customer.
        If Not IsObjSelectOption Then
            If Not (Object_ID = "" OrElse Object_ID = "0" OrElse Object_ID = "-1") Then
                sqlStr &= " and o.s_ObjectID=@Object_ID"
            ElseIf Not (ObjectGroup_ID = "" OrElse ObjectGroup_ID = "0" OrElse ObjectGroup_ID = "-1") Then
                sqlStr &= " and ls.s_ObjectGroup_ID=@ObjectGroup_ID"
            ElseIf uid.ToLower <> "admin" Then
                sqlStr &= " and ls.s_ObjectGroup_ID in " & DanhsachPhanquyenNhomKH(uid)
            End If
        Else
            sqlStr &= " AND ls.s_ID in " & DanhSachChonKhachHang(CPUID)
        End If
        ' Product filter in order of precedence: a product, then a product group, then the groups
        ' listed for Branch_ID. Unlike customers, there is no per-user fallback, so when all three
        ' are empty every product is included.
        If Not IsProSelectOption Then
            If Not (Product_ID = "" OrElse Product_ID = "0" OrElse Product_ID = "-1") Then
                sqlStr &= " and dt.s_Product_ID=@Product_ID"
            ElseIf Not (Group_ID = "" OrElse Group_ID = "0" OrElse Group_ID = "-1") Then
                sqlStr &= " and v.Group_ID=@Group_ID"
            ElseIf Not (Branch_ID = "" OrElse Branch_ID = "0" OrElse Branch_ID = "-1") Then
                sqlStr &= " and v.Group_ID IN " & DanhsachNhomhang(Branch_ID)
            End If
        Else
            sqlStr &= " AND dt.s_Product_ID in " & DanhSachChonHang(CPUID)
        End If
        sqlStr &= " order by o.i_IDSort asc,dt.i_Ordinal asc"
        ' Returns Nothing on failure. Callers must therefore handle Nothing as well as an empty
        ' table.
        If Not execSQL(sqlStr, MyParam) Then
            Return Nothing
        End If

        ' The read uses its own one-parameter array, because only @ID is referenced in this
        ' statement.
        sqlStr = "SELECT * from V_rptDetailProductOrder r"
        sqlStr &= " WHERE r.[ID]=@ID "
        sqlStr &= " ORDER BY r.s_Name ASC,r.Product_Name ASC"
        Dim params(0) As SqlParameter
        params(0) = New SqlParameter("@ID", CPUID)
        Return getTableSQL(sqlStr, params)
    End Function
    ''' <summary>
    ''' Writes one aggregated row per customer, product, unit and VAT rate, then returns those rows.
    ''' Only an empty string turns off the Object_ID, ObjectGroup_ID, Product_ID, Group_ID and
    ''' Branch_ID filters, so "0" or "-1" is matched as a literal ID.
    ''' </summary>
    Public Function rptTotalProductOrder(ByVal CPUID As String, _
                                            ByVal ObjectGroup_ID As String, ByVal Object_ID As String, _
                        ByVal fromDate As Date, ByVal toDate As Date _
                        , ByVal Group_ID As String, ByVal Product_ID As String, _
                        ByVal isUnitDefault As Boolean, ByVal Unit As Integer, ByVal sUnit As String, ByVal Exchange As Double, _
                        ByVal uid As String, ByVal maChiNhanh As Integer, ByVal Branch_ID As String, ByVal IsDefault As Boolean) As DataTable
        fromDate = Format(fromDate, "yyyy-MM-dd")
        toDate = Format(toDate.AddDays(1), "yyyy-MM-dd")
        Dim MyParam(10) As SqlParameter
        MyParam(0) = New SqlParameter("@ID", CPUID)
        MyParam(1) = New SqlParameter("@Object_ID", Object_ID)
        MyParam(2) = New SqlParameter("@fromDate", fromDate)
        MyParam(3) = New SqlParameter("@toDate", toDate)
        MyParam(4) = New SqlParameter("@Group_ID", Group_ID)
        MyParam(5) = New SqlParameter("@Product_ID", Product_ID)
        MyParam(6) = New SqlParameter("@Exchange", Exchange)
        MyParam(7) = New SqlParameter("@sUnit", sUnit)
        MyParam(8) = New SqlParameter("@ObjectGroup_ID", ObjectGroup_ID)
        MyParam(9) = New SqlParameter("@MaChiNhanh", maChiNhanh)
        MyParam(10) = New SqlParameter("@uid", uid)

        Dim sqlStr As String = ""

        Dim TbNameUnit = getTableNameUnit(Unit)
        ' Delete, insert and the closing select run in a single batch through getTableSQL. The
        ' delete and insert produce no result set, so the returned rows come from the trailing
        ' SELECT.
        sqlStr = "Delete from rptProductOrder where [ID]=@ID"
        sqlStr &= vbCrLf
        sqlStr &= " Insert into rptProductOrder([ID], [Object_ID],Group_ID, Product_ID, Product_Name"
        sqlStr &= " ,Unit,Exchange, Qty"
        sqlStr &= " ,Total,m_Discount"
        sqlStr &= " ,f_VAT)"

        sqlStr &= " Select @ID, o.s_ObjectID,v.Group_ID, v.Product_ID, v.Product_Name"
        If IsDefault = False Then
            If isUnitDefault Then
                ' The converted quantity is summed per group. Grouping by v.Unit and v.Exchange
                ' below keeps each sum within one unit.
                sqlStr &= " ,v.Unit, v.Exchange, Sum(dt.f_Quantity*dt.f_Convert/v.Exchange) as Qty"

            Else
                sqlStr &= " ,@sUnit, @Exchange, Sum(dt.f_Quantity*dt.f_Convert/@Exchange) as Qty"

            End If
        Else
            ' With IsDefault the quantities are summed as entered. The same product bought in
            ' boxes and in pieces therefore forms two rows, one per unit name and f_Convert.
            sqlStr &= " ,isnull(u.s_Unit,dt.s_Unit), dt.f_Convert, Sum(dt.f_Quantity) as Qty"
        End If
        sqlStr &= " ,Sum((dt.m_Price-dt.m_Discount)*dt.f_Quantity*(1-dt.f_Discount/100)*(1-dt.f_Discount2/100)*(1-o.f_Per/100)) as Total"
        ' The discount amount is the gross value minus the net Total. Using the earlier example,
        ' 100*2 - 153.9 = 46.1.
        sqlStr &= " ,Sum(dt.m_Price*dt.f_Quantity-(dt.m_Price-dt.m_Discount)*dt.f_Quantity*(1-dt.f_Discount/100)*(1-dt.f_Discount2/100)*(1-o.f_Per/100)) as m_Discount"
        ' f_VAT is both selected and grouped. The same product sold at two VAT rates therefore
        ' appears as two rows.
        sqlStr &= " ,o.f_VAT"
        sqlStr &= " FROM v_fullorderDetails dt"
        sqlStr &= " JOIN v_fullorder o ON dt.s_OrderID=o.s_ID"
        sqlStr &= " JOIN Ls_Objects ls ON o.s_ObjectID=ls.s_ID"
        sqlStr &= " LEFT JOIN [" & TbNameUnit & "] v ON v.Product_key=dt.s_Product_ID"
        sqlStr &= " Left JOIN PR_Product_Units u ON dt.s_Unit=u.s_ID"
        sqlStr &= " WHERE o.dt_OrderDate>=@fromDate and o.dt_OrderDate<@toDate"

        If maChiNhanh <> 0 Then
            sqlStr &= " AND o.MaChiNhanh=@MaChiNhanh"
        ElseIf IsMultichinhanh Then
            sqlStr = sqlStr & PhanQuyenChinhanh("", "o")
        End If
        ' There is no per-employee parameter here. A user other than "admin" (compared
        ' lower-cased, without trimming) is always limited to the permitted employee list.
        If uid.ToLower <> "admin" Then
            sqlStr &= " AND o.s_EmployeeID IN " & DanhsachPhanquyenNhanvien(uid)
        End If
        If Not IsObjSelectOption Then
            If Object_ID <> "" Then
                sqlStr &= " and o.s_ObjectID=@Object_ID"
            ElseIf ObjectGroup_ID <> "" Then
                sqlStr &= " and ls.s_ObjectGroup_ID=@ObjectGroup_ID"
            ElseIf uid.ToLower <> "admin" Then
                sqlStr &= " and ls.s_ObjectGroup_ID in " & DanhsachPhanquyenNhomKH(uid)
            End If
        Else
            sqlStr &= " AND ls.s_ID in " & DanhSachChonKhachHang(CPUID)
        End If
        If Not IsProSelectOption Then
            If Product_ID <> "" Then
                sqlStr &= " and dt.s_Product_ID=@Product_ID"
            ElseIf Group_ID <> "" Then
                sqlStr &= " and v.Group_ID=@Group_ID"
            ElseIf Branch_ID <> "" Then
                sqlStr &= " and v.Group_ID IN " & DanhsachNhomhang(Branch_ID)
            End If
        Else
            ' Selected products are read from tmpProductSelected under the same session key,
            ' rather than from a helper-built list.
            sqlStr &= " AND dt.s_Product_ID in (Select Product_ID from tmpProductSelected where [ID]=@ID)"
        End If
        sqlStr &= " Group by o.s_ObjectID,v.Group_ID, v.Product_ID,v.Product_Name,o.f_VAT"
        If IsDefault = False Then
            sqlStr &= ",v.Unit, v.Exchange"
        Else
            ' The GROUP BY must repeat the unit expressions selected above, because SQL Server
            ' rejects non-aggregated select columns that are not grouped.
            sqlStr &= " ,isnull(u.s_Unit,dt.s_Unit), dt.f_Convert"
        End If

        sqlStr &= " Order by v.Product_Name"
        sqlStr &= vbCrLf
        sqlStr &= " Select [Object_ID],Group_ID, Product_ID, Product_Name,Unit,Exchange, Qty, Total from rptProductOrder where [ID]=@ID"

        Return getTableSQL(sqlStr, MyParam)
    End Function
    ''' <summary>
    ''' Stores only the IDs of matching orders in rptProductOrder.s_Order_ID, then optionally
    ''' returns the full V_Orders rows for them.
    ''' </summary>
    Public Function rptTotalProductOrder2(ByVal CPUID As String, _
                                            ByVal ObjectGroup_ID As String, ByVal Object_ID As String, _
                        ByVal fromDate As Date, ByVal toDate As Date _
                         , ByVal uid As String, ByVal maChiNhanh As Integer, ByVal ReturnData As Boolean) As DataTable
        fromDate = Format(fromDate, "yyyy-MM-dd")
        toDate = Format(toDate.AddDays(1), "yyyy-MM-dd")
        ' Only the slots whose names appear in this batch are filled. The product and unit
        ' parameters are not used by this report.
        Dim MyParam(10) As SqlParameter
        MyParam(0) = New SqlParameter("@ID", CPUID)
        MyParam(1) = New SqlParameter("@Object_ID", Object_ID)
        MyParam(2) = New SqlParameter("@fromDate", fromDate)
        MyParam(3) = New SqlParameter("@toDate", toDate)
        MyParam(8) = New SqlParameter("@ObjectGroup_ID", ObjectGroup_ID)
        MyParam(9) = New SqlParameter("@MaChiNhanh", maChiNhanh)
        MyParam(10) = New SqlParameter("@uid", uid)

        Dim sqlStr As String = ""

        sqlStr = "Delete from rptProductOrder where [ID]=@ID"
        sqlStr &= vbCrLf
        sqlStr &= " Insert into rptProductOrder([ID], s_Order_ID)"
        sqlStr &= " Select @ID,o.s_ID"
        sqlStr &= " from v_fullorder o"
        ' The LEFT JOIN keeps orders that have no matching customer unless a customer or group
        ' filter below applies.
        sqlStr &= " Left JOIN Ls_Objects ls ON o.s_ObjectID=ls.s_ID"
        sqlStr &= " where o.dt_OrderDate>=@fromDate and o.dt_OrderDate<@toDate"

        If maChiNhanh <> 0 Then
            sqlStr &= " AND o.MaChiNhanh=@MaChiNhanh"
        ElseIf IsMultichinhanh Then
            sqlStr = sqlStr & PhanQuyenChinhanh("", "o")
        End If
        If uid.ToLower <> "admin" Then
            sqlStr &= " AND o.s_EmployeeID IN " & DanhsachPhanquyenNhanvien(uid)
        End If
        If Not IsObjSelectOption Then
            If Object_ID <> "" Then
                sqlStr &= " and o.s_ObjectID=@Object_ID"
            ElseIf ObjectGroup_ID <> "" Then
                sqlStr &= " and ls.s_ObjectGroup_ID=@ObjectGroup_ID"
            ElseIf uid.ToLower <> "admin" Then
                sqlStr &= " and ls.s_ObjectGroup_ID in " & DanhsachPhanquyenNhomKH(uid)
            End If
        Else
            sqlStr &= " AND ls.s_ID in " & DanhSachChonKhachHang(CPUID)
        End If

        If Not execSQL(sqlStr, MyParam) Then
            Return Nothing
        End If
        ' With ReturnData False the stored order IDs stay in rptProductOrder for other queries to
        ' use. The method then returns Nothing, just as it does when the insert fails.
        If Not ReturnData Then Return Nothing
        sqlStr = "Select v.* from V_Orders v"
        sqlStr &= " JOIN rptProductOrder rpt ON v.s_ID=rpt.s_Order_ID"
        sqlStr &= " where [ID]=@ID"
        Dim params(0) As SqlParameter
        params(0) = New SqlParameter("@ID", CPUID)
        Return getTableSQL(sqlStr, params)
    End Function
#End Region
#End Region

#Region "BC Quan ly kho"
#Region "Bao cao chi tiet nhap hang tra lai"
    ''' <summary>
    ''' Writes one row per import-return line into the same rptProductOrder table and reads it back
    ''' through the same view as the sales detail report. There is no employee filter here, and the
    ''' date range comes from getQueryDate rather than the +1 day rule.
    ''' </summary>
    Public Function rptDetailProductImportReturn(ByVal CPUID As String, _
                                          ByVal ObjectGroup_ID As String, ByVal Object_ID As String, _
                       ByVal fromDate As Date, ByVal toDate As Date _
                       , ByVal Group_ID As String, ByVal Product_ID As String, _
                       ByVal isUnitDefault As Boolean, ByVal Unit As Integer, ByVal sUnit As String, ByVal Exchange As Double, _
                       ByVal uid As String, ByVal maChiNhanh As Integer, ByVal Branch_ID As String, ByVal IsDefault As Boolean) As DataTable
        Dim sqlStr As String = ""
        Dim MyParam(10) As SqlParameter
        MyParam(0) = New SqlParameter("@ID", CPUID)
        MyParam(1) = New SqlParameter("@Object_ID", Object_ID)
        MyParam(2) = New SqlParameter("@fromDate", fromDate)
        MyParam(3) = New SqlParameter("@toDate", toDate)
        MyParam(4) = New SqlParameter("@Group_ID", Group_ID)
        MyParam(5) = New SqlParameter("@Product_ID", Product_ID)
        MyParam(6) = New SqlParameter("@Exchange", Exchange)
        MyParam(7) = New SqlParameter("@sUnit", sUnit)
        MyParam(8) = New SqlParameter("@ObjectGroup_ID", ObjectGroup_ID)
        MyParam(9) = New SqlParameter("@MaChiNhanh", maChiNhanh)
        MyParam(10) = New SqlParameter("@uid", uid)

        Dim TbNameUnit = getTableNameUnit(Unit)
        sqlStr = "Delete from rptProductOrder where [ID]=@ID"

        sqlStr &= " Insert into rptProductOrder([Object_ID],[ID], Group_ID, Product_ID, Product_Name"
        sqlStr &= " ,Unit, Exchange, Price, Qty"

        sqlStr &= ", s_Order_ID, dt_OrderDate"
        sqlStr &= ", Total"
        ' Columns map by position: s_ItemID and s_ItemName receive the employee code and name,
        ' ProductKey receives dt.s_Product_ID, and f_Per receives the header discount
        ' o.f_Discount.
        sqlStr &= ",f_VAT,f_Discount,f_Discount2,s_ItemID,s_ItemName,ProductKey,f_Per)"
        sqlStr &= " Select o.s_Object_ID,@ID, v.Group_ID, v.Product_ID, v.Product_Name"
        If IsDefault = False Then
            If isUnitDefault Then
                ' Same unit conversion as the sales detail, but applied to the import price
                ' m_PriceImport.
                sqlStr &= ",v.Unit, v.Exchange, v.Exchange*dt.m_PriceImport/dt.f_Convert as Price,dt.f_Quantity*dt.f_Convert/v.Exchange as Qty"
            Else
                sqlStr &= ",@sUnit, @Exchange, @Exchange*dt.m_PriceImport/dt.f_Convert as Price,dt.f_Quantity*dt.f_Convert/@Exchange as Qty"
            End If
        Else
            sqlStr &= ",isnull(u.s_Unit,dt.s_Unit), dt.f_Convert,dt.m_PriceImport,dt.f_Quantity"
        End If

        sqlStr &= " ,o.s_Import_ID, o.dt_ImportDate"

        ' The header discount o.f_Discount is the last percentage factor, taking the place of
        ' o.f_Per in the sales formula.
        sqlStr &= " ,Total=((dt.m_PriceImport-dt.m_Discount)*dt.f_Quantity*(1-dt.f_Discount/100)*(1-dt.f_Discount2/100)*(1-o.f_Discount/100))"
        sqlStr &= " ,o.f_VAT"
        sqlStr &= " ,dt.f_Discount,dt.f_Discount2,e.s_Employee_ID,e.s_Name,dt.s_Product_ID,o.f_Discount"

        sqlStr &= " from PR_ImportDetailReturn dt"
        sqlStr &= " JOIN LS_ImportReturns o ON dt.s_Import_ID=o.s_ID"
        sqlStr &= " Left JOIN [" & TbNameUnit & "] v ON v.Product_key=dt.s_Product_ID"
        sqlStr &= " Left JOIN Ls_Objects ls ON o.s_Object_ID=ls.s_ID"
        sqlStr &= " Left JOIN LS_Employees e ON o.s_EmployeeID=e.s_ID"
        sqlStr &= " Left JOIN PR_Product_Units u ON dt.s_Unit=u.s_ID"

        sqlStr &= " where " & getQueryDate(fromDate, toDate, "o.dt_ImportDate")

        If maChiNhanh <> 0 Then
            sqlStr &= " AND o.MaChiNhanh=@MaChiNhanh"
        ElseIf IsMultichinhanh Then
            sqlStr = sqlStr & PhanQuyenChinhanh("", "o")
        End If

        ' Customer filtering follows the sales detail rules, with "", "0" and "-1" treated as no
        ' value, but it uses the return's s_Object_ID column.
        If Not IsObjSelectOption Then
            If Not (Object_ID = "" OrElse Object_ID = "0" OrElse Object_ID = "-1") Then
                sqlStr &= " and o.s_Object_ID=@Object_ID"
            ElseIf Not (ObjectGroup_ID = "" OrElse ObjectGroup_ID = "0" OrElse ObjectGroup_ID = "-1") Then
                sqlStr &= " and ls.s_ObjectGroup_ID=@ObjectGroup_ID"
            ElseIf uid.ToLower <> "admin" Then
                sqlStr &= " and ls.s_ObjectGroup_ID in " & DanhsachPhanquyenNhomKH(uid)
            End If
        Else
            sqlStr &= " AND ls.s_ID in " & DanhSachChonKhachHang(CPUID)
        End If

        If Not IsProSelectOption Then
            If Not (Product_ID = "" OrElse Product_ID = "0" OrElse Product_ID = "-1") Then
                sqlStr &= " and dt.s_Product_ID=@Product_ID"
            ElseIf Not (Group_ID = "" OrElse Group_ID = "0" OrElse Group_ID = "-1") Then
                sqlStr &= " and v.Group_ID=@Group_ID"
            ElseIf Not (Branch_ID = "" OrElse Branch_ID = "0" OrElse Branch_ID = "-1") Then
                sqlStr &= " and v.Group_ID IN " & DanhsachNhomhang(Branch_ID)
            End If
        Else
            ' Selected products are taken from tmpProductSelected under the same session key.
            sqlStr &= " AND dt.s_Product_ID in (Select Product_ID from tmpProductSelected where [ID]=@ID)"
        End If

        If Not execSQL(sqlStr, MyParam) Then
            Return Nothing
        End If

        sqlStr = "SELECT * from V_rptDetailProductOrder r"
        sqlStr &= " WHERE r.[ID]=@ID "
        sqlStr &= " ORDER BY r.s_Name ASC,r.Product_Name ASC"
        Dim params(0) As SqlParameter
        params(0) = New SqlParameter("@ID", CPUID)
        Return getTableSQL(sqlStr, params)
    End Function
#End Region

    ''' <summary>
    ''' Copies customer payments from V_Income into rptNumber for the session, then returns them
    ''' joined to customer names and ordered by name. Only rows with a non-blank customer and an
    ''' i_PaymentDebt of 0 or 1 are included.
    ''' </summary>
    Public Function rptChitietThutien(ByVal CPUID As String, ByVal s_ObjectGroup As String, ByVal Object_ID As String, _
                          ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal maChiNhanh As Integer) As DataTable
        Dim MyParam(6) As SqlParameter
        MyParam(0) = New SqlParameter("@ID", CPUID)
        MyParam(1) = New SqlParameter("@Object_ID", Object_ID)
        MyParam(2) = New SqlParameter("@fromDate", fromDate)
        MyParam(3) = New SqlParameter("@toDate", toDate)
        MyParam(4) = New SqlParameter("@s_ObjectGroup", s_ObjectGroup)
        MyParam(5) = New SqlParameter("@MaChiNhanh", maChiNhanh)
        MyParam(6) = New SqlParameter("@uid", uid)
        Dim sqlStr As String = ""
        sqlStr = "Delete from rptNumber where [ID]=@ID"
        sqlStr &= " Insert into rptNumber([ID],[Object_ID],[DayMonth],[NumberID],[Pay],[Note])"
        ' The comma join, together with the WHERE condition below, acts as an inner join. The note
        ' is the payment method plus the note, cut to 255 characters. If either part is NULL, the
        ' concatenation yields NULL under SQL Server's default setting.
        sqlStr &= " Select @ID,v.s_Object_ID,v.dt_DayMonth,v.s_NumberID,v.m_Total,left(v.PhuongthucCN + '; ' + v.s_Note,255) from V_Income v,ls_Objects ls"
        sqlStr &= " Where v.s_Object_ID=ls.s_ID and isnull(v.s_Object_ID,'')<>'' and v.i_PaymentDebt in (0,1) "

        sqlStr &= " and " & getQueryDate(fromDate, toDate, "v.dt_DayMonth")

        ' Branch filtering uses alias "v" here, because the income view is the source and there is
        ' no order header.
        If maChiNhanh <> 0 Then
            sqlStr &= " AND v.MaChiNhanh=@MaChiNhanh"
        ElseIf IsMultichinhanh Then
            sqlStr = sqlStr & PhanQuyenChinhanh("", "v")
        End If
        ' Only an empty string turns off the customer and group filters. A non-admin user with
        ' neither value set is limited to the permitted customer groups.
        If Not IsObjSelectOption Then
            If Not Object_ID = "" Then
                sqlStr &= " and v.s_Object_ID=@Object_ID"
            ElseIf Not s_ObjectGroup = "" Then
                sqlStr &= " and ls.s_ObjectGroup_ID=@s_ObjectGroup"
            ElseIf uid.ToLower <> "admin" Then
                sqlStr &= " and ls.s_ObjectGroup_ID in " & DanhsachPhanquyenNhomKH(uid)
            End If
        Else
            sqlStr &= " AND ls.s_ID in " & DanhSachChonKhachHang(CPUID)
        End If
        ' Runs in the same batch after the insert and reads back only this session's rows, adding
        ' customer columns from ls_Objects.
        sqlStr &= " Select ls.s_Object_ID,ls.s_Name, r.[Object_ID],r.[DayMonth],r.[NumberID],r.[Pay],r.[Note] from rptNumber r, ls_Objects ls where r.[Object_ID]=ls.s_ID and r.[ID]=@ID Order by ls.s_Name asc"
        Return getTableSQL(sqlStr, MyParam)
    End Function
#End Region

End Class
