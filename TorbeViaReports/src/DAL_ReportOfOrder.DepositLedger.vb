' Builds three sales reports by clearing the rows that belong to one CPUID in a shared scratch
' table (rptNumber or rptFund), writing freshly computed rows under that ID, and reading them back
' in display order. Customers are chosen by one cascade: a pre-filled selection table when
' IsObjSelectOption is set, otherwise the single object, then the object group, then the permitted
' groups from DanhsachPhanquyenNhomKH for any user other than admin. The deposit ledger carries a
' running balance from an opening figure, the multi-customer reconciliation hands each customer to
' rptDoiChieuCongNo, and the daily revenue summary derives its rows from one multi-result batch.
Imports TorbeVia.DAL
Imports System.Data.SqlClient

Partial Public Class DAL_ReportOfOrder
    Inherits DALSQL

#Region "2.Quản lý Bán Hàng"
#Region "2.5 Báo cáo nhập xuất"
    ''' <summary>
    ''' Builds a deposit ledger per customer: an opening balance row, then one row per movement
    ''' carrying the balance after it. Exceptions and every failed helper call both end in Nothing.
    ''' </summary>
    Public Function rptChitietHoachToanTienGoidau(ByVal CPUID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal fromDate As DateTime, ByVal toDate As DateTime, ByVal uid As String) As Data.DataSet
        Try
            Dim sSQL As String = ""
            'Xóa phát sinh cũ
            sSQL = "Delete from rptNumber where [ID]=@ID"
            ' CPUID partitions the shared rptNumber table, so clearing it first keeps a rerun from
            ' duplicating rows.
            If execSQL(sSQL, New SqlParameter("@ID", CPUID)) = False Then Return Nothing
            'Lấy danh sách khách khách hàng được chọn
            sSQL = "Select s_ID from Ls_Objects where b_Customer=1"
            ' The most specific filter wins: Object_ID beats ObjectGroup_ID. The admin check is
            ' case-insensitive, and admin with neither filter gets every customer.
            If IsObjSelectOption = False Then
                If Object_ID <> "" Then
                    sSQL &= " and s_ID=@Object_ID"
                Else
                    If ObjectGroup_ID <> "" Then
                        sSQL &= " and s_ObjectGroup_ID=@ObjectGroup_ID"
                    Else
                        ' The helper's text is appended right after "in", so it must yield a valid
                        ' parenthesised list or subquery.
                        If uid.ToLower() <> "admin" Then sSQL &= " and s_ObjectGroup_ID in " & DanhsachPhanquyenNhomKH(uid)
                    End If
                End If
            Else
                ' This ledger reads tmpObjSupSelected; the quote doubling keeps CPUID inside the
                ' N'...' literal.
                sSQL &= " AND s_ID in (Select Object_ID from tmpObjSupSelected where [ID]=N'" & CPUID.Replace("'", "''") & "')"
            End If
            ' Both parameters are always passed; whichever the text does not reference simply goes
            ' unused.
            Dim tblObj As DataTable = getTableSQL(sSQL, New SqlParameter("@Object_ID", Object_ID), New SqlParameter("@ObjectGroup_ID", ObjectGroup_ID))
            If tblObj Is Nothing Then Return Nothing
            'Lấy số dư đầu kỳ của từng khách hàng
            Dim tblPositive As String = "V_DepositIncome"
            For Each r As DataRow In tblObj.Rows
                Dim s_ObjectID As String = r("s_ID").ToString
                'Tính dư đầu kỳ
                sSQL = "Select Total=isnull(sum(thu-tra),0) from V_DepositIncome where s_Object_ID=@objID AND dt_DayMonth<'" & Format(fromDate, "yyyy-MM-dd") & "'"
                Dim tblDebt As DataTable = getTableSQL(sSQL, New SqlParameter("@objID", s_ObjectID))
                If tblDebt Is Nothing Then Return Nothing
                Dim m_OldDebt As Double = tblDebt.Rows(0)("Total")
                ' IDSort numbering restarts at 1 for each customer.
                Dim i_Num As Integer = 1
                ' A zero opening balance writes no opening row, so the first movement then takes
                ' IDSort 1. The opening row stores the balance in both InstockBegin and Instock.
                If m_OldDebt <> 0 Then
                    sSQL = "Insert into rptNumber(IDSort,[ID],[Object_ID],InstockBegin,[Instock],[NumberID])"
                    sSQL &= " values(@STT,@ID,@objID,@dk,@dk,N'Đầu kỳ')"
                    If execSQL(sSQL, New SqlParameter("@STT", i_Num), New SqlParameter("@ID", CPUID), New SqlParameter("@dk", m_OldDebt), New SqlParameter("@objID", s_ObjectID)) = False Then Return Nothing
                    i_Num += 1
                End If

                ' getQueryDate supplies the date-range condition on v.dt_DayMonth. Ordering by
                ' date makes the running balance build up chronologically.
                sSQL = "Select * from " & tblPositive & " as v where s_Object_ID=@objID AND " & getQueryDate(fromDate, toDate, "v.dt_DayMonth")
                sSQL &= " Order by dt_DayMonth"
                Dim tbl As DataTable = getTableSQL(sSQL, New SqlParameter("@objID", s_ObjectID))
                If tbl Is Nothing Then Return Nothing
                'LẤY dữ liệu phát sinh
                sSQL = "Insert into rptNumber(IDSort,[ID],[Object_ID],InstockBegin,[Debt],[Note],Pay,Instock,DayMonth,NumberID)"
                sSQL &= " values(@STT,@ID,@objID,0,@thu,@Note,@tra,@dk,@DayMonth,@NumberID)"
                Dim DayMonth As DateTime
                Dim m_Thu, m_Tra As Double
                Dim s_Note, s_NumberID, s_Type As String
                For Each Row As DataRow In tbl.Rows
                    DayMonth = CDate(Row("dt_DayMonth"))
                    m_Thu = CDbl(Row("thu"))
                    m_Tra = CDbl(Row("tra"))
                    s_Note = Row("s_Note").ToString
                    s_Type = Row("sType").ToString
                    s_NumberID = Row("s_NumberID").ToString
                    ' The note is the movement type alone, or the type, a line break, then the
                    ' note.
                    If s_Note = "" Then s_Note = s_Type Else s_Note = s_Type & vbCrLf & s_Note
                    ' Running balance: from 600, a row with thu 300 gives 900, then a row with tra
                    ' 400 gives 500. Each row's Instock holds the balance after that movement.
                    m_OldDebt = m_OldDebt + m_Thu - m_Tra
                    Dim parram(8) As SqlParameter
                    parram(0) = New SqlParameter("@ID", CPUID)
                    parram(1) = New SqlParameter("@objID", s_ObjectID)
                    parram(2) = New SqlParameter("@STT", i_Num)
                    parram(3) = New SqlParameter("@thu", m_Thu)
                    parram(4) = New SqlParameter("@tra", m_Tra)
                    parram(5) = New SqlParameter("@Note", s_Note)
                    parram(6) = New SqlParameter("@dk", m_OldDebt)
                    parram(7) = New SqlParameter("@DayMonth", DayMonth)
                    parram(8) = New SqlParameter("@NumberID", s_NumberID)
                    ' A failure here leaves this run's earlier rows in rptNumber until the delete
                    ' at the top of the next run.
                    If execSQL(sSQL, parram) = False Then Return Nothing
                    i_Num += 1
                Next
            Next
            ' The left join keeps rows whose Object_ID has no match in Ls_Objects, with null name
            ' columns.
            sSQL = "Select obj.s_Name as ObjName,obj.s_Object_ID as ObjID, r.* from rptNumber r Left JOIN Ls_Objects obj ON r.Object_ID=obj.s_ID where r.[ID]=@ID Order by r.IDSort"
            Return getDatasetSQL(sSQL, New SqlParameter("@ID", CPUID))
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Reconciles debts for several customers by calling rptDoiChieuCongNo once per customer. There
    ''' is no Try block, so exceptions reach the caller.
    ''' </summary>
    Public Function rptDoiChieuCongNo_Multi(ByVal CPUID As String, ByVal s_ObjectGroup As String, ByVal Object_ID As String, ByVal fromDate As DateTime, ByVal toDate As DateTime, ByVal uid As String, ByVal m_SysCurChar As String, ByVal maChiNhanh As String, ByVal iForm As Integer) As DataTable
        Dim sSQL As String = ""
        'Xóa phát sinh cũ
        sSQL = "Delete from rptNumber where [ID]=@ID"
        If execSQL(sSQL, New SqlParameter("@ID", CPUID)) = False Then Return Nothing
        'Lấy danh sách khách khách hàng được chọn
        sSQL = "select s_ID from ls_objects where b_Customer=1"
        If IsObjSelectOption = False Then
            If Object_ID <> "" Then
                sSQL &= " AND s_ID=@Object_ID"
            Else
                If s_ObjectGroup <> "" Then
                    sSQL &= " and s_ObjectGroup_ID=@s_ObjectGroup"
                Else
                    If uid.ToLower() <> "admin" Then sSQL &= " and s_ObjectGroup_ID in " & DanhsachPhanquyenNhomKH(uid)
                End If
            End If
        Else
            ' This report reads tmpObjSelected, with CPUID bound as a parameter.
            sSQL &= " AND s_ID in (Select Object_ID from tmpObjSelected where [ID]=@ID)"
        End If
        Dim param(3) As SqlParameter
        param(0) = New SqlParameter("@ID", CPUID)
        param(1) = New SqlParameter("@Object_ID", Object_ID)
        param(2) = New SqlParameter("@s_ObjectGroup", s_ObjectGroup)
        param(3) = New SqlParameter("@uid", uid)
        Dim tblObj As DataTable = getTableSQL(sSQL, param)
        If tblObj Is Nothing Then Return Nothing
        'Ghi phát sinh nợ đầu kỳ và cuối kỳ của từng khách
        Dim i_Num As Integer = 1
        For Each r As DataRow In tblObj.Rows
            ' The first customer that fails stops the loop and returns Nothing. Rows written for
            ' earlier customers stay in rptNumber.
            If rptDoiChieuCongNo(CPUID, CStr(r("s_ID")), fromDate, toDate, i_Num, m_SysCurChar, maChiNhanh, iForm) = False Then Return Nothing
            i_Num += 1
        Next
        ' Whatever the per-customer calls wrote into rptNumber under CPUID is what this query
        ' returns.
        sSQL = "Select [IDSort],ls.s_Object_ID,ls.s_Name,ls.s_Address,ls.s_Phone1,ls.s_Phone2,isnull(px.EmployeeName,'') as EmpName"
        sSQL &= " ,isnull(px.TermName,'') as TermName,r.[DayMonth],r.[NumberID],r.[Debt]"
        sSQL &= " ,r.[Pay],r.[Instock],r.KeyNumber,r.[Note]"
        sSQL &= " From rptNumber r"
        ' The inner join on s_EmployeeID drops rows whose value has no match in ls_Objects. The
        ' left join to V_Orders leaves EmpName and TermName empty when NumberID is not an order.
        sSQL &= " Inner join ls_Objects ls ON r.[s_EmployeeID]=ls.s_ID"
        sSQL &= " Left join V_Orders px ON r.NumberID=px.s_Order_ID"
        sSQL &= " Where r.[ID]=@ID"
        sSQL &= " Order by r.IDSort asc"
        Return getTableSQL(sSQL, New SqlParameter("@ID", CPUID))
    End Function
    ''' <summary>
    ''' Writes a one-day sales summary into rptFund. Several queries go out in one batch, and their
    ''' results become numbered summary rows followed by bank and card rows.
    ''' </summary>
    Public Function rptBaoCaoDoanhThuTheoNgay_OLD(ByVal CPUID As String, ByVal ObjectGroup As String, ByVal ObjectID As String, ByVal EmpID As String, ByVal dtDate As DateTime, ByVal b_EmpLogin As Boolean, ByVal m_SysCur As String, ByVal uid As String) As DataTable
        Dim sFind As String = ""
        Dim sSql As String = ""
        Dim s_OrderID As String = ""
        Dim s As String = ""
        ' Datediff by day equal to 0 matches every time within the same calendar day as dtDate.
        sFind = " and Datediff(day,v.dt_OrderDate,@dt_OrderDate)=0"
        ' An empty string and "-1" both mean no filter, for objects, groups and employees alike.
        If ObjectID = "" OrElse ObjectID = "-1" Then
            If ObjectGroup = "" OrElse ObjectGroup = "-1" Then
                If uid.ToLower() <> "admin" Then sFind = sFind & " and ob.s_ObjectGroup_ID in " & DanhsachPhanquyenNhomKH(uid)
            Else
                sFind = sFind & " and ob.s_ObjectGroup_ID=@ObjectGroup"
            End If
        Else
            sFind = sFind & " and v.s_ObjectID=@ObjectID"
        End If
        ' The empty branch means no employee filter. With b_EmpLogin the match uses the employee
        ' linked to the creating user through ls_User rather than the order's employee.
        If EmpID = "" OrElse EmpID = "-1" Then
        Else
            If b_EmpLogin = True Then
                sFind = sFind & " and us.s_Employee_ID=@s_EmployeeID"
            Else
                sFind = sFind & " and v.s_EmployeeID=@s_EmployeeID"
            End If
        End If
        ' s supplies the ls_User join so the "us" alias exists in every order query that uses
        ' sFind.
        If b_EmpLogin = True Then s = " left join ls_User us on v.s_Creator=us.s_UID"

        ' The batch returns result sets in this order: 0 the latest order, 1 count, totals, cash
        ' and order-level discount, 2 gross and line discount, 3 returns, 4 bank and card totals.
        ' The leading delete yields no result set and also clears the old summary rows.
        sSql = " Delete from rptFund where ID=@ID"
        sSql &= vbCrLf
        ' Sorting by date, then i_IDSort, both descending puts the day's last order first.
        sSql &= " select top 1 v.s_Order_ID from v_FullOrder v left join Ls_Objects ob on v.s_ObjectID=ob.s_ID"
        sSql &= s
        sSql &= " where 1=1 " & sFind & " Order by v.dt_OrderDate desc,v.i_IDSort desc"
        ' Cash per order is the sum of pr_numberIncome amounts whose income is flagged b_isCash,
        ' matched on the order's s_ID.
        sSql &= " select count(*) as num,isnull(sum(v.m_Ordertotal),0) as Total,isnull(sum(t.TM),0) as Cash,isnull(sum(m_Per),0) as Per"
        sSql &= " from v_FullOrder v left join Ls_Objects ob on v.s_ObjectID=ob.s_ID"
        sSql &= " left outer join("
        sSql &= " select pr.s_NumberID,sum(pr.m_total)as TM from ls_income i inner join pr_numberIncome pr"
        sSql &= " on i.s_ID=pr.s_IncomeID where i.b_isCash=1 group by pr.s_NumberID)as t on v.s_ID=t.s_NumberID"
        sSql &= s
        sSql &= " where 1=1 " & sFind
        sSql &= " select isnull(sum(dt.f_Quantity*dt.m_Price),0) as TotalNoDis,"
        ' Line discount uses the fixed amount m_Discount when it is non-zero, otherwise a
        ' percentage. Qty 2 at price 100 with f_Discount 10 gives 2*(10*100)/100 = 20; with
        ' m_Discount 5 it gives 10.
        sSql &= " isnull(sum(case when isnull(dt.m_Discount,0)<>0 then dt.f_Quantity*dt.m_Discount else dt.f_Quantity*(dt.f_Discount*dt.m_Price)/100 end),0) as Dis"
        sSql &= " from v_FullOrder v left join v_FullOrderDetails dt on v.s_ID=dt.s_OrderID"
        sSql &= " left join Ls_Objects ob on v.s_ObjectID=ob.s_ID"
        sSql &= s
        sSql &= " where 1=1 " & sFind
        'Số tiền trả hàng
        sSql &= " select isnull(sum(ls.m_ImportTotal),0) as Total "
        sSql &= " from ls_ImportReturns ls left join Ls_Objects ob on ls.s_Object_ID=ob.s_ID"
        If b_EmpLogin = True Then
            sSql &= " left join ls_User us on ls.s_UserCreate=us.s_UID"
        End If
        sSql &= " Where Datediff(day,ls.dt_ImportDate,@dt_OrderDate)=0"
        If IsObjSelectOption = False Then
            If ObjectID = "" OrElse ObjectID = "-1" Then
                If ObjectGroup = "" OrElse ObjectGroup = "-1" Then
                    If uid.ToLower() <> "admin" Then sSql = sSql & " and ob.s_ObjectGroup_ID in " & DanhsachPhanquyenNhomKH(uid)
                Else
                    sSql = sSql & " and ob.s_ObjectGroup_ID=@ObjectGroup"
                End If
            Else
                sSql = sSql & " and ls.s_Object_ID=@ObjectID"
            End If
        Else
            sSql &= " AND ob.s_ID in (Select Object_ID from tmpObjSelected where [ID]=N'" & CPUID.Replace("'", "''") & "')"
        End If
        If EmpID = "" OrElse EmpID = "-1" Then
        Else
            If b_EmpLogin = True Then
                sSql = sSql & " and us.s_Employee_ID=@s_EmployeeID"
            Else
                sSql = sSql & " and ls.s_EmployeeID=@s_EmployeeID"
            End If
        End If
        sSql &= vbCrLf
        ' Counts only incomes with a bank or a card number, labelled by card type name, else bank
        ' name. The alias Toatl is read under that spelling further down.
        sSql &= " select isnull(c.s_Name,isnull(b.s_Name,'')) as NameBank,sum(v.m_total) as Toatl From ls_income v"
        sSql &= " left join ls_Banks b on v.s_Bank_ID=b.s_ID"
        sSql &= " left join Ls_Objects ob on v.s_Object_ID=ob.s_ID"
        sSql &= " Left join Ls_TypeCard c on c.s_ID=v.s_CardType"
        sSql &= s
        sSql &= " where (isnull(v.s_Bank_ID,'')<>'' or isnull(v.s_CardNumber,'')<>'')"
        sSql &= " and Datediff(day,v.dt_Daymonth,@dt_OrderDate)=0"
        If ObjectID = "" OrElse ObjectID = "-1" Then
            If ObjectGroup = "" OrElse ObjectGroup = "-1" Then
                If uid.ToLower() <> "admin" Then sSql = sSql & " and ob.s_ObjectGroup_ID in " & DanhsachPhanquyenNhomKH(uid)
            Else
                sSql = sSql & " and ob.s_ObjectGroup_ID=@ObjectGroup"
            End If
        Else
            sSql = sSql & " and v.s_Object_ID=@ObjectID"
        End If
        If EmpID = "" OrElse EmpID = "-1" Then
        Else
            If b_EmpLogin = True Then
                sSql = sSql & " and us.s_Employee_ID=@s_EmployeeID"
            Else
                sSql = sSql & " and v.s_EmployeeID=@s_EmployeeID"
            End If
        End If
        sSql &= " Group by c.s_Name,b.s_Name"

        Dim param(5) As SqlParameter
        param(0) = New SqlParameter("@ObjectGroup", ObjectGroup)
        param(1) = New SqlParameter("@ObjectID", ObjectID)
        param(2) = New SqlParameter("@s_EmployeeID", EmpID)
        param(3) = New SqlParameter("@dt_OrderDate", dtDate)
        param(4) = New SqlParameter("@uid", uid)
        param(5) = New SqlParameter("@ID", CPUID)

        Dim dts As Data.DataSet = getDatasetSQL(sSql, param)
        If dts Is Nothing = True Then Return Nothing
        ' No order that day gives an empty first result and Nothing, after the batch has already
        ' cleared rptFund for this ID.
        If dts.Tables(0).Rows.Count = 0 Then Return Nothing
        Dim numOrder As Integer = CInt(dts.Tables(1).Rows(0)("num")) 'Tổng số phiếu bán
        s_OrderID = dts.Tables(0).Rows(0)("s_Order_ID").ToString 'Số phiếu bán cuối
        Dim m_Amount As Double = CDbl(dts.Tables(2).Rows(0)("TotalNoDis")) 'Tổng số tiền bán tồ
        ' Total discount adds order-level m_Per to the line discounts.
        Dim m_Dis As Double = CDbl(dts.Tables(1).Rows(0)("Per")) + CDbl(dts.Tables(2).Rows(0)("Dis")) 'Tổng số tiền giảm giá
        Dim m_ReturnAmt As Double = CDbl(dts.Tables(3).Rows(0)("Total")) 'Tổng tiền trả hàng
        ' Returns are subtracted from both figures. Totals of 1000, cash of 700 and returns of 100
        ' give a balance of 900 and cash of 600.
        Dim m_Balance As Double = CDbl(dts.Tables(1).Rows(0)("Total")) - CDbl(dts.Tables(3).Rows(0)("Total")) 'Tổng phải thu
        Dim m_Cash As Double = CDbl(dts.Tables(1).Rows(0)("Cash")) - CDbl(dts.Tables(3).Rows(0)("Total")) 'Tiền mặt
        ' Amounts are formatted with the invariant culture so SQL always receives '.' as the
        ' decimal separator, whatever the machine locale.
        sSql = "insert into rptFund(ID,STT,NumberID,Note,Income) values (@ID,1,'',N'Tổng số phiếu'," & numOrder.ToString & ")"
        sSql &= vbCrLf
        ' The last order number is embedded as an N'' literal, with its quotes doubled.
        sSql &= " insert into rptFund(ID,STT,NumberID,Note,Income) values (@ID,2,N'" & s_OrderID.Replace("'", "''") & "',N'Số phiếu cuối',0)"
        sSql &= vbCrLf
        sSql &= " insert into rptFund(ID,STT,NumberID,Note,Income,s_Currency) values (@ID,3,'',N'Tổng tiền bán hàng'," & m_Amount.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",@Cur)"
        sSql &= vbCrLf
        sSql &= " insert into rptFund(ID,STT,NumberID,Note,Income,s_Currency) values (@ID,4,'',N'Tổng giảm giá'," & m_Dis.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",@Cur)"
        sSql &= vbCrLf
        sSql &= " insert into rptFund(ID,STT,NumberID,Note,Income,s_Currency) values (@ID,5,'',N'Tổng tiền trả hàng'," & m_ReturnAmt.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",@Cur)"
        sSql &= vbCrLf
        sSql &= " insert into rptFund(ID,STT,NumberID,Note,Income,s_Currency) values (@ID,6,'',N'Tổng phải thu'," & m_Balance.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",@Cur)"
        sSql &= vbCrLf
        sSql &= " insert into rptFund(ID,STT,NumberID,Note,Income,s_Currency) values (@ID,7,'',N'     Tiền mặt'," & m_Cash.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",@Cur)"
        Dim paramCur(1) As SqlParameter
        paramCur(0) = New SqlParameter("@Cur", m_SysCur)
        paramCur(1) = New SqlParameter("@ID", CPUID)
        ' All seven fixed rows, STT 1 to 7, go in one call.
        If execSQL(sSql, paramCur) = False Then Return Nothing
        '**************************************CHI TIẾT CHUYỂN KHOẢN
        Dim i_STT As Integer = 8
        Dim tblBank As DataTable = dts.Tables(4)
        Dim m_TotalBank As Double = 0
        If Not tblBank Is Nothing AndAlso tblBank.Rows.Count > 0 Then
            For Each r As DataRow In tblBank.Rows
                sSql = "insert into rptFund(ID,STT,NumberID,Note,Income,s_Currency) values(@ID,@STT,@NumberID,@Note,@Income,@Cur)"
                ' The six param slots are refilled with new names, one for each placeholder in
                ' this insert.
                param(0) = New SqlParameter("@ID", CPUID)
                param(1) = New SqlParameter("@NumberID", "")
                ' The leading spaces match the indented cash row, so bank rows read as parts of
                ' the amount due.
                param(2) = New SqlParameter("@Note", "     " + r("NameBank"))
                param(3) = New SqlParameter("@Income", r("Toatl"))
                param(4) = New SqlParameter("@STT", i_STT)
                param(5) = New SqlParameter("@Cur", m_SysCur)
                If execSQL(sSql, param) = False Then Return Nothing
                m_TotalBank = m_TotalBank + CDbl(r("Toatl"))
                i_STT += 1
            Next
        End If
        ' Anything not paid in cash or by bank is outstanding: 900 - 600 - 200 = 100 becomes a
        ' "Tiền nợ lại" row. Zero or negative values write no row.
        Dim m_New As Double = m_Balance - m_Cash - m_TotalBank
        If m_New > 0 Then
            sSql = " insert into rptFund(ID,STT,NumberID,Note,Income,s_Currency) values (@ID," & i_STT.ToString & ",'',N'Tiền nợ lại'," & m_New.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",@Cur)"
            paramCur(0) = New SqlParameter("@Cur", m_SysCur)
            paramCur(1) = New SqlParameter("@ID", CPUID)
            If execSQL(sSql, paramCur) = False Then Return Nothing
        End If
        ' Des shows NumberID when present, otherwise Income through T-SQL str(), which rounds to a
        ' whole number padded to 10 characters.
        sSql = " select STT,Note,case when isnull(NumberID,'')='' then str(Income) else NumberID end as Des,s_Currency from rptFund where ID=@ID order by STT asc"
        Return getTableSQL(sSql, New SqlParameter("@ID", CPUID))
    End Function
#End Region

#End Region

End Class
