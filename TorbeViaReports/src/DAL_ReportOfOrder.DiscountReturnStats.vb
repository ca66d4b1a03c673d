' Builds customer and product report tables from sales orders, promotional lines, purchase returns
' and deposit income. Each report first deletes the rows in a shared staging table (rptNumber or
' rptProductOrder) that carry the caller's CPUID. It then inserts aggregated rows under that key
' and reads them back joined to the customer and product-group lookups, so a key's results last
' only until the next run with the same key. Branch, customer and product filters come from the
' class-level flags IsMultichinhanh, IsObjSelectOption and IsProSelectOption, and from helpers
' that return SQL fragments. rptChenhLechHangtra also values each returned quantity against the
' most recent earlier sales, newest first, and writes the result back to rptProductOrder;
' getTotalOrder applies the same newest-first consumption to one product.
Imports System.Data.SqlClient
Imports TorbeVia.DAL

Partial Public Class DAL_ReportOfOrder
    Inherits DALSQL
#Region "Tự tạo"
    ''' <summary>
    ''' Returns one row per order whose discount amount is positive. Debt holds the gross total,
    ''' m_Per holds the discount amount and Income is their difference.
    ''' </summary>
    Public Function rptThongkeTienCK(ByVal CPUID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date _
                                     , ByVal uid As String, ByVal maChiNhanh As Integer) As DataTable
        Dim mSQL As String = ""
        Dim arrParams(6) As SqlParameter
        arrParams(0) = New SqlParameter("@ID", CPUID)
        arrParams(1) = New SqlParameter("@Object_ID", Object_ID)
        arrParams(2) = New SqlParameter("@fromDate", fromDate)
        arrParams(3) = New SqlParameter("@toDate", toDate)
        arrParams(4) = New SqlParameter("@ObjectGroup_ID", ObjectGroup_ID)
        arrParams(5) = New SqlParameter("@MaChiNhanh", maChiNhanh)
        arrParams(6) = New SqlParameter("@uid", uid)

        ' Gives the discount per line as list price minus the net price after m_Discount, the two
        ' line percentages and the order's f_Per. Example: quantity 2, price 100, m_Discount 10,
        ' f_Discount 10 and the other percentages 0 give 2*(100-90*0.9)=38. The same expression is
        ' used in the insert and in the HAVING clause.
        Const DISCOUNTFIELDS = "Sum(dt.f_Quantity*(dt.m_Price- (dt.m_Price-dt.m_Discount)*(1-dt.f_Discount/100)*(1-dt.f_Discount2/100)*(1-v.f_Per/100)))"
        mSQL = " Delete from rptNumber where [ID]=@ID"
        ' Columns map by position: Debt receives Total, m_Per receives TotalDis, and Commission
        ' receives the order's own m_Per.
        mSQL += " insert into rptNumber([ID],[Object_ID],DayMonth,NumberID,Debt,m_Per,Note,Commission,f_Per)"
        mSQL += " select @ID,v.s_ObjectID,v.dt_OrderDate,v.s_Order_ID"
        mSQL += " ,Total=sum(dt.f_Quantity*dt.m_Price)"
        mSQL += " ,TotalDis=" + DISCOUNTFIELDS
        mSQL += " ,v.s_Note,v.m_Per,v.f_Per"
        mSQL += " from V_FullOrder v "
        mSQL += " join v_OrderDetail dt on v.s_ID=dt.s_OrderID"
        mSQL += " join Ls_Objects ls on v.s_ObjectID=ls.s_ID"
        mSQL += " Where " & getQueryDate(fromDate, toDate, "v.dt_OrderDate")
        ' A branch passed in explicitly takes priority. Otherwise, in multi-branch mode, the
        ' PhanQuyenChinhanh fragment is applied to alias v; if neither holds, no branch filter is
        ' added.
        If maChiNhanh <> 0 Then
            mSQL += " and v.MaChiNhanh=@MaChiNhanh"
        ElseIf IsMultichinhanh Then
            mSQL += PhanQuyenChinhanh("", "v")
        End If
        ' Customer filters follow an order of precedence: a single customer, else a customer
        ' group, else the permitted group list for any uid other than admin (compared
        ' case-insensitively). Here "-1" counts as no selection. In selection mode the customer
        ' list from DanhSachChonKhachHang replaces all of these.
        If Not IsObjSelectOption Then
            If Object_ID <> "" AndAlso Object_ID <> "-1" Then
                mSQL += " and v.s_ObjectID=@Object_ID"
            ElseIf ObjectGroup_ID <> "" AndAlso ObjectGroup_ID <> "-1" Then
                mSQL += " and ls.s_ObjectGroup_ID=@ObjectGroup_ID"
            ElseIf uid.ToLower <> "admin" Then
                mSQL += " and ls.s_ObjectGroup_ID in " & DanhsachPhanquyenNhomKH(uid)
            End If
        Else
            mSQL += " AND ls.s_ID in " + DanhSachChonKhachHang(CPUID)
        End If
        ' Every grouped column is fixed per order, so each order produces exactly one staged row.
        mSQL += " group by v.s_ObjectID,v.dt_OrderDate,v.s_Order_ID,v.s_Note,v.m_Per,v.f_Per"
        mSQL += " Having " & DISCOUNTFIELDS & ">0"
        ' The inner join to ls_Objects drops staged rows whose Object_ID has no matching customer.
        mSQL += " Select ls.s_Object_ID,ls.s_Name,r.[Debt],r.[m_Per],(isnull(r.[Debt],0)-isnull(r.[m_Per],0)) as Income,r.[Note] from rptNumber r, ls_Objects ls where r.[Object_ID]=ls.s_ID and r.[ID]=@ID  Order by ls.s_Name asc"
        Return getTableSQL(mSQL, arrParams)
    End Function
    ''' <summary>
    ''' Sums promotional lines (b_isPromotion=1) per customer and product. Quantities are given
    ''' either in each product's own unit or in the unit and exchange rate passed by the caller.
    ''' </summary>
    Public Function rptThongkeHangKM(ByVal CPUID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date _
                                     , ByVal Group_ID As String, ByVal Product_ID As String, ByVal isUnitDefault As Boolean, ByVal Unit As Integer _
                                     , ByVal sUnit As String, ByVal Exchange As Double, ByVal uid As String, ByVal maChiNhanh As Integer, ByVal Branch_ID As String) As DataTable
        Dim mSQL As String = ""
        Dim arrParams(10) As SqlParameter
        arrParams(0) = New SqlParameter("@ID", CPUID)
        arrParams(1) = New SqlParameter("@Object_ID", Object_ID)
        arrParams(2) = New SqlParameter("@fromDate", fromDate)
        arrParams(3) = New SqlParameter("@toDate", toDate)
        arrParams(4) = New SqlParameter("@Group_ID", Group_ID)
        arrParams(5) = New SqlParameter("@Product_ID", Product_ID)
        arrParams(6) = New SqlParameter("@Exchange", Exchange)
        arrParams(7) = New SqlParameter("@sUnit", sUnit)
        arrParams(8) = New SqlParameter("@ObjectGroup_ID", ObjectGroup_ID)
        arrParams(9) = New SqlParameter("@MaChiNhanh", maChiNhanh)
        arrParams(10) = New SqlParameter("@uid", uid)
        ' The view name from getTableNameUnit is placed in the SQL text in brackets, so it must be
        ' a valid object name.
        Dim Unit_Table As String = Me.getTableNameUnit(Unit)

        mSQL = "Delete from rptProductOrder where [ID]=@ID " & vbCr
        mSQL &= vbCrLf & " Insert into rptProductOrder ([Object_ID],[ID], Group_ID, Product_ID, Product_Name, Unit, Exchange, Qty)"
        ' In default-unit mode each product row supplies its own Unit and Exchange; otherwise
        ' @sUnit and @Exchange apply to every product. Example: f_Quantity 3, f_Convert 12 and
        ' Exchange 24 give 1.5. A zero Exchange would make the SQL division fail.
        If isUnitDefault = True Then
            mSQL &= vbCrLf & " Select o.s_ObjectID,@ID, v.Group_ID, v.Product_ID, v.Product_Name, v.Unit, "
            mSQL &= "    v.Exchange, sum(dt.f_Quantity*dt.f_Convert/v.Exchange) as Qty"
        Else
            mSQL &= vbCrLf & " Select o.s_ObjectID, @ID, v.Group_ID, v.Product_ID, v.Product_Name, @sUnit, "
            mSQL &= "    @Exchange, sum(dt.f_Quantity*dt.f_Convert/@Exchange) as Qty"
        End If
        mSQL &= vbCrLf
        mSQL &= " from v_fullorderDetails dt, v_fullorder o, [" & Unit_Table & "] v, ls_Objects ls "
        mSQL &= " where dt.b_isPromotion=1 and dt.s_OrderID=o.s_ID and v.Product_key=dt.s_Product_ID and o.s_ObjectID=ls.s_ID "
        ' Comparing by whole days includes every time on both fromDate and toDate.
        mSQL &= "    and Datediff(day,o.dt_OrderDate,@fromDate)<=0 and Datediff(day,o.dt_OrderDate,@toDate)>=0 "
        If maChiNhanh <> 0 Then
            mSQL &= " AND o.MaChiNhanh=@MaChiNhanh "
        ElseIf IsMultichinhanh Then
            mSQL += PhanQuyenChinhanh("", "o")
        End If
        ' Unlike the order-level report, the customer and group filters stack here, and "-1" gets
        ' no special treatment.
        If Not IsObjSelectOption Then
            If Object_ID <> "" Then
                mSQL &= " and o.s_ObjectID=@Object_ID "
            End If
            If ObjectGroup_ID <> "" Then
                mSQL &= " and ls.s_ObjectGroup_ID=@ObjectGroup_ID "
            ElseIf uid.ToLower <> "admin" Then
                mSQL += " and ls.s_ObjectGroup_ID in " & DanhsachPhanquyenNhomKH(uid)
            End If

        Else
            mSQL += " AND ls.s_ID in " + DanhSachChonKhachHang(CPUID)
        End If
        ' Product filters follow an order of precedence: a single product, else a product group,
        ' else the group list for Branch_ID. In selection mode the tmpProductSelected rows stored
        ' under @ID are used instead.
        If Not IsProSelectOption Then
            If Product_ID <> "" Then
                mSQL &= " and dt.s_Product_ID=@Product_ID "
            ElseIf Group_ID <> "" Then
                mSQL &= " and v.Group_ID=@Group_ID"
            ElseIf Branch_ID <> "" Then
                mSQL += " and v.Group_ID IN " + DanhsachNhomhang(Branch_ID)
            End If
        Else
            mSQL += " AND dt.s_Product_ID in (Select Product_ID from tmpProductSelected where [ID]=@ID)"
        End If
        ' The grouping matches the select list: in custom-unit mode the unit and exchange are
        ' parameters, so they are not grouped.
        If isUnitDefault = True Then
            mSQL &= " Group by o.s_ObjectID, v.Group_ID, v.Product_ID, v.Product_Name, v.Unit, v.Exchange"
        Else
            mSQL &= " Group by o.s_ObjectID, v.Group_ID, v.Product_ID, v.Product_Name"
        End If

        ' The staged Group_ID holds the group key, joined through g.s_ID. The output renames the
        ' group code g.s_ProductGroup_ID to Group_ID.
        mSQL &= " Select ls.s_Object_ID, ls.s_Name as s_Object_Name, r.[ID], g.s_ProductGroup_ID as Group_ID, "
        mSQL &= " g.s_Name as Group_Name, r.Product_ID, r.Product_Name, r.Unit, r.Exchange, r.Qty "
        mSQL &= " from rptProductOrder r, ls_Objects ls, ls_ProductGroups g "
        mSQL &= " where r.[Object_ID]=ls.s_ID and r.[ID]=@ID and r.Group_ID=g.s_ID"
        mSQL &= " Order by ls.s_Name asc, r.Product_Name asc"
        Return getTableSQL(mSQL, arrParams)

    End Function
    ''' <summary>
    ''' Values QtyReturn by consuming the customer's sales of the product on or before dayMonth,
    ''' newest first. Both quantity and price are per base unit (quantity times f_Convert, price
    ''' divided by f_Convert), and the price used is m_Price before discounts. If the sales run out,
    ''' the remaining quantity adds nothing. Returns 0 when the query yields Nothing.
    ''' </summary>
    Public Function getTotalOrder(ByVal Object_ID As String, ByVal Product_ID As String, ByVal QtyReturn As Double, ByVal dayMonth As Date, ByVal maChiNhanh As Integer) As Double
        Dim mSQL As String = ""
        Dim arr(3) As SqlParameter
        arr(0) = New SqlParameter("@Product_ID", Product_ID)
        arr(1) = New SqlParameter("@Object_ID", Object_ID)
        arr(2) = New SqlParameter("@dayMonth", dayMonth)
        arr(3) = New SqlParameter("@MaChiNhanh", maChiNhanh)

        mSQL = " Select dt.s_Product_ID, dt.f_Quantity*dt.f_Convert as Quantity,dt.m_Price/f_Convert as Price from v_fullorderdetails dt,v_fullorder o  "
        mSQL &= " where o.s_ObjectID=@Object_ID and dt.s_OrderID=o.s_ID and Datediff(day,o.dt_OrderDate,@dayMonth)>=0 and dt.s_Product_ID=@Product_ID"
        If maChiNhanh <> 0 Then
            mSQL &= " AND o.MaChiNhanh=@MaChiNhanh"
        ElseIf IsMultichinhanh Then
            mSQL += PhanQuyenChinhanh("", "o")
        End If

        mSQL &= " Order by o.dt_OrderDate desc,o.i_IDSort desc"
        Dim dt As DataTable = getTableSQL(mSQL, arr)
        If dt Is Nothing Then Return 0
        Dim t As Integer = 0
        Dim TotalOrder As Double = 0
        ' Example: sale rows newest first of 5 at 10 and 8 at 12, with QtyReturn 7, give
        ' 5*10+2*12=74. A row only partly used ends the loop by setting QtyReturn to 0.
        Do While t < dt.Rows.Count And QtyReturn > 0
            If dt.Rows(t).Item("Quantity") <= QtyReturn Then
                TotalOrder += dt.Rows(t).Item("Quantity") * dt.Rows(t).Item("Price")
                QtyReturn -= dt.Rows(t).Item("Quantity")
                t += 1
            Else
                TotalOrder += QtyReturn * dt.Rows(t).Item("Price")
                QtyReturn = 0
            End If
        Loop
        Return TotalOrder

    End Function
    ''' <summary>
    ''' For each customer and product on purchase returns in the period, Total is the returned value
    ''' at import price after discounts. TotalOrder is the same quantity valued at the latest sale
    ''' prices, and m_Balance is Total minus TotalOrder.
    ''' </summary>
    Public Function rptChenhLechHangtra(ByVal CPUID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date _
                                                 , ByVal Group_ID As String, ByVal Product_ID As String, ByVal isUnitDefault As Boolean, ByVal Unit As Integer _
                                                 , ByVal sUnit As String, ByVal Exchange As Double, ByVal uid As String, ByVal maChiNhanh As Integer, ByVal Branch_ID As String) As DataTable
        Dim mSQL As String = ""
        Dim arrParams(10) As SqlParameter
        arrParams(0) = New SqlParameter("@ID", CPUID)
        arrParams(1) = New SqlParameter("@Object_ID", Object_ID)
        arrParams(2) = New SqlParameter("@fromDate", fromDate)
        arrParams(3) = New SqlParameter("@toDate", toDate)
        arrParams(4) = New SqlParameter("@Group_ID", Group_ID)
        arrParams(5) = New SqlParameter("@Product_ID", Product_ID)
        arrParams(6) = New SqlParameter("@Exchange", Exchange)
        arrParams(7) = New SqlParameter("@sUnit", sUnit)
        arrParams(8) = New SqlParameter("@ObjectGroup_ID", ObjectGroup_ID)
        arrParams(9) = New SqlParameter("@MaChiNhanh", maChiNhanh)
        arrParams(10) = New SqlParameter("@uid", uid)
        Dim Unit_Table As String = Me.getTableNameUnit(Unit)
        ''Phan hang ban trong dot bi tra lai
        mSQL = "Delete from rptProductOrder where [ID]=@ID"
        ' The delete runs on its own, so a failure returns Nothing before anything is inserted.
        If Not execSQL(mSQL, New SqlParameter() {New SqlParameter("@ID", CPUID)}) Then Return Nothing
        mSQL = "Insert into rptProductOrder(s_ID,[Object_ID],[ID], Group_ID,ProductKey, Product_ID, Product_Name"
        mSQL &= ", Unit, Exchange, Qty,Total,TotalOrder,m_Balance)"
        ' NewID gives each staged row its own s_ID, which the per-row update later targets.
        mSQL &= " Select NewID(), o.s_Object_ID,@ID, v.Group_ID,v.Product_key, v.Product_ID, v.Product_Name"
        If isUnitDefault = True Then
            mSQL &= ", v.Unit, v.Exchange"
            mSQL &= ", sum(dt.f_Quantity*dt.f_Convert/v.Exchange) as Qty"
        Else
            mSQL &= ", @sUnit, @Exchange"
            mSQL &= ", sum(dt.f_Quantity*dt.f_Convert/@Exchange) as Qty"
        End If
        ' Total, example: m_PriceImport 50, m_Discount 5, quantity 4, f_Discount 10 and the other
        ' percentages 0 give 45*4*0.9=162.
        mSQL &= ",Sum((dt.m_PriceImport-dt.m_Discount)*dt.f_Quantity*(1-dt.f_Discount/100)*(1-dt.f_Discount2/100)*(1-o.f_Discount/100))"
        ' These are placeholders that the loop below fills row by row.
        mSQL &= ",TotalOrder=0"
        mSQL &= ",m_Balance=0"
        mSQL &= " from PR_ImportDetailReturn dt"
        mSQL &= " JOIN ls_importreturns o ON o.s_ID=dt.s_Import_ID"
        mSQL &= " JOIN [" & Unit_Table & "] v ON v.Product_key=dt.s_Product_ID"
        mSQL &= " JOIN Ls_Objects ls ON o.s_Object_ID=ls.s_ID"
        mSQL &= " where " & getQueryDate(fromDate, toDate, "o.dt_ImportDate")
        If maChiNhanh <> 0 Then
            mSQL += " And o.MaChiNhanh=@MaChiNhanh"
        ElseIf IsMultichinhanh Then
            mSQL += PhanQuyenChinhanh("", "o")
        End If
        If Not IsObjSelectOption Then
            If Object_ID <> "" Then
                mSQL += " and o.s_Object_ID=@Object_ID"
            End If
            If ObjectGroup_ID <> "" Then
                mSQL += " and ls.s_ObjectGroup_ID=@ObjectGroup_ID"
            ElseIf uid.ToLower <> "admin" Then
                mSQL += " and ls.s_ObjectGroup_ID in " & DanhsachPhanquyenNhomKH(uid)
            End If
        Else
            mSQL += " AND ls.s_ID in " + DanhSachChonKhachHang(CPUID)
        End If
        If Not IsProSelectOption Then
            If Product_ID <> "" Then
                mSQL &= " and dt.s_Product_ID=@Product_ID"
            ElseIf Group_ID <> "" Then
                mSQL += " and v.Group_ID=@Group_ID"
            ElseIf Branch_ID <> "" Then
                mSQL += " and v.Group_ID IN " + DanhsachNhomhang(Branch_ID)
            End If
        Else
            mSQL += " AND dt.s_Product_ID in (Select Product_ID from tmpProductSelected where [ID]=@ID)"
        End If
        If isUnitDefault = True Then
            mSQL &= " Group by o.s_Object_ID, v.Group_ID,  v.Product_key,v.Product_ID, v.Product_Name,v.Unit, v.Exchange"
        Else
            mSQL &= " Group by o.s_Object_ID, v.Group_ID, v.Product_key, v.Product_ID, v.Product_Name"
        End If
        If Not execSQL(mSQL, arrParams) Then Return Nothing
        ' New SqlParameter objects are built because one already added to a command's parameter
        ' collection cannot be added to another.
        arrParams(0) = New SqlParameter("@ID", CPUID)
        arrParams(1) = New SqlParameter("@Object_ID", Object_ID)
        arrParams(2) = New SqlParameter("@fromDate", fromDate)
        arrParams(3) = New SqlParameter("@toDate", toDate)
        arrParams(4) = New SqlParameter("@Group_ID", Group_ID)
        arrParams(5) = New SqlParameter("@Product_ID", Product_ID)
        arrParams(6) = New SqlParameter("@Exchange", Exchange)
        arrParams(7) = New SqlParameter("@sUnit", sUnit)
        arrParams(8) = New SqlParameter("@ObjectGroup_ID", ObjectGroup_ID)
        arrParams(9) = New SqlParameter("@MaChiNhanh", maChiNhanh)
        arrParams(10) = New SqlParameter("@uid", uid)
        ' The first result set holds the staged rows, including the Object_ID key and the s_ID
        ' needed for the write-back.
        mSQL = "Select r.[Object_ID],ls.s_Object_ID,ls.s_Name as s_Object_Name,r.[ID],g.s_ProductGroup_ID as Group_ID"
        mSQL &= ",g.s_Name as Group_Name,r.ProductKey, r.Product_ID, r.Product_Name,r.Unit"
        mSQL &= ",r.Exchange,  r.Qty,r.Total,r.TotalOrder,r.m_Balance,r.s_ID"
        mSQL &= " from rptProductOrder r,ls_Objects ls,ls_ProductGroups g "
        mSQL &= " where r.[Object_ID]=ls.s_ID and r.[ID]=@ID and r.Group_ID=g.s_ID"
        mSQL &= " Order by ls.s_Name asc,r.Product_Name asc"
        ' The second result set lists every sale line up to the end of toDate for any product
        ' staged under this key. Quantities are in base units and prices are net per base unit
        ' after all discounts. Customer matching happens in memory below, and fromDate does not
        ' limit the sales considered.
        mSQL &= " Select o.s_ObjectID,dt_OrderDate,o.i_IDSort,dt.s_ID as OrderID, dt.s_Product_ID, dt.f_Quantity*dt.f_Convert as Quantity"
        mSQL &= ",(dt.m_Price-dt.m_Discount)*(1-dt.f_Discount/100)*(1-dt.f_Discount2/100)*(1-o.f_Per/100)/dt.f_Convert as Price"
        mSQL &= " from v_fullorderdetails dt,v_fullorder o  "
        ' Using the day after toDate with a strict "less than" includes all of toDate.
        mSQL &= " where dt.s_OrderID=o.s_ID and o.dt_OrderDate<'" & Format(toDate.AddDays(1), "yyyy-MM-dd") & "'"
        mSQL &= " AND  Exists (Select ProductKey from rptProductOrder r where r.ProductKey=dt.s_Product_ID AND [ID]=@ID)"
        mSQL &= " Order by dt.s_Product_ID asc,o.dt_OrderDate desc,o.i_IDSort desc"
        Dim ds As DataSet = getDatasetSQL(mSQL, arrParams)
        If ds Is Nothing Then Return Nothing
        ' The copy is the table that gets edited and returned.
        Dim dtProductOrder As DataTable = ds.Tables(0).Copy
        Dim dtSuportOrder As DataTable = ds.Tables(1)
        Dim drProductOrder As DataRow
        Dim TotalOrder As Double
        Dim QtyReturn As Double
        For Each drProductOrder In dtProductOrder.Rows
            TotalOrder = 0
            ' Multiplying by Exchange converts Qty back to base units to match the sale Quantity
            ' column. Example: Qty 1.5 with Exchange 24 gives 36.
            QtyReturn = drProductOrder("Qty") * drProductOrder("Exchange")
            ' Selects the unused sale lines (Quantity>0) of the same customer key and product key,
            ' newest first. Single quotes are doubled for the filter-expression syntax.
            Dim drSuports() As DataRow = dtSuportOrder.Select("s_ObjectID='" + drProductOrder("Object_ID").ToString.Replace("'", "''") + "' and Quantity>0 and s_Product_ID='" + drProductOrder("Productkey").ToString.Replace("'", "''") + "'", "dt_OrderDate desc,i_IDSort desc")
            Dim t As Integer = 0
            ' Same consumption as getTotalOrder, but the reduced Quantity is written back into the
            ' shared sale rows. Any later staged row with the same customer and product key
            ' therefore sees only what is left.
            Do While t < drSuports.Length And QtyReturn > 0
                If drSuports(t).Item("Quantity") <= QtyReturn Then
                    TotalOrder += drSuports(t).Item("Quantity") * drSuports(t).Item("Price")
                    QtyReturn -= drSuports(t).Item("Quantity")
                    drSuports(t).Item("Quantity") = 0
                    t += 1
                Else
                    TotalOrder += QtyReturn * drSuports(t).Item("Price")
                    drSuports(t).Item("Quantity") -= QtyReturn
                    QtyReturn = 0
                End If
            Loop
            drProductOrder("TotalOrder") = TotalOrder
            ' Example: Total 162 and TotalOrder 150 give m_Balance 12.
            drProductOrder("m_Balance") = drProductOrder("Total") - drProductOrder("TotalOrder")
            Dim arr(4) As SqlParameter
            arr(0) = New SqlParameter("@m_Balance", drProductOrder("m_Balance"))
            arr(1) = New SqlParameter("@Object_ID", drProductOrder("Object_ID"))
            arr(2) = New SqlParameter("@s_ID", drProductOrder("s_ID"))
            arr(3) = New SqlParameter("@TotalOrder", drProductOrder("TotalOrder"))
            arr(4) = New SqlParameter("@ID", CPUID)
            ' Writes the computed values into the staged row matched by its s_ID.
            mSQL = "Update rptProductOrder set TotalOrder=@TotalOrder,m_Balance=@m_Balance where s_ID=@s_ID"
            ' On failure the loop stops, and any rows not yet reached keep TotalOrder and
            ' m_Balance at 0, both in staging and in the returned table.
            If Not execSQL(mSQL, arr) Then Exit For
        Next
        ' Returns the in-memory table; staging is not read again.
        Return dtProductOrder
    End Function

    Public Function rptThongkethugoidau(ByVal CPUID As String, ByVal ObjectGroup_ID As String _
                        , ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal maChiNhanh As Integer) As DataTable
        Dim mSQL As String = ""
        Dim arrParams(6) As SqlParameter
        arrParams(0) = New SqlParameter("@ID", CPUID)
        arrParams(1) = New SqlParameter("@Object_ID", Object_ID)
        arrParams(2) = New SqlParameter("@fromDate", fromDate)
        arrParams(3) = New SqlParameter("@toDate", toDate)
        arrParams(4) = New SqlParameter("@ObjectGroup_ID", ObjectGroup_ID)
        arrParams(5) = New SqlParameter("@MaChiNhanh", maChiNhanh)
        arrParams(6) = New SqlParameter("@uid", uid)

        mSQL = "Delete from rptNumber where [ID]=@ID"
        mSQL &= " Insert into rptNumber([ID],[Object_ID],[DayMonth],[Debt],[Note],OrderID) "
        mSQL &= " Select @ID, ls.s_Object_ID, ls.dt_DayMonth, ls.Thu, ls.s_Note,ls.sType"
        mSQL &= " From V_DepositIncome ls"
        mSQL &= " JOIN Ls_Objects obj  ON ls.s_Object_ID=obj.s_ID"
        mSQL &= " where ls.Thu<>0 AND " & getQueryDate(fromDate, toDate, "ls.dt_dayMonth")

        If maChiNhanh <> 0 Then
            mSQL &= " AND ls.MaChiNhanh=@MaChiNhanh"
        ElseIf IsMultichinhanh Then
            mSQL += PhanQuyenChinhanh("", "ls")
        End If

        If Not IsObjSelectOption Then
            If Object_ID <> "" Then mSQL &= " and ls.s_Object_ID=@Object_ID"
            If ObjectGroup_ID <> "" Then
                mSQL &= " and obj.s_ObjectGroup_ID=@ObjectGroup_ID"
            ElseIf uid.ToLower <> "admin" Then
                mSQL += " and obj.s_ObjectGroup_ID in " & DanhsachPhanquyenNhomKH(uid)
            End If
        Else
            mSQL += " AND obj.s_ID in (Select Object_ID from tmpObjSelected where [ID]=@ID)"
        End If
        ' The select runs as a separate call, with only @ID in a fresh parameter array.
        If Not execSQL(mSQL, arrParams) Then Return Nothing
        mSQL = "Select ls.s_Object_ID, ls.s_Name, r.DayMonth, r.[Debt],r.[Note],r.OrderID "
        mSQL &= " from rptNumber r, ls_Objects ls "
        mSQL &= " where r.[Object_ID]=ls.s_ID and r.[ID]=@ID Order by ls.s_Name asc"
        Return getTableSQL(mSQL, New SqlParameter() {New SqlParameter("@ID", CPUID)})
    End Function
#End Region

End Class
