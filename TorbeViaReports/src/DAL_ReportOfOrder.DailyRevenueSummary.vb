' Builds a one-day sales summary for dtDate and returns it as eleven numbered rows stored in
' rptFund under the key CPUID. It resolves the per-period order table, then clears any earlier
' rows for that key. It then runs four queries: a day count from tblConfig, the order totals, the
' card-payment totals and the import-return totals. The filter text for object, object group,
' permission list and employee is built as strings and appended to the order and return queries.
' All results go into one batched insert, and the rows are read back by STT.
Imports System.Data.SqlClient
Imports TorbeVia.DAL
Partial Public Class DAL_ReportOfOrder
    Inherits DALSQL
    ''' <summary>
    ''' Returns Nothing when no order table matches dtDate or when the delete or the insert fails.
    ''' CPUID is the rptFund key, and it is also the tmpObjSelected key when object selection is on.
    ''' </summary>
    Public Function rptBaoCaoDoanhThuTheoNgay_Mau2(ByVal CPUID As String, ByVal ObjectGroup As String, ByVal ObjectID As String, ByVal EmpID As String, ByVal dtDate As DateTime, ByVal b_EmpLogin As Boolean, ByVal m_SysCur As String, ByVal uid As String) As DataTable
        Dim sql As String = ""
        Dim sqlWhere As String = ""
        Dim sqlEmpLogin As String = ""
        ' The five slots are refilled before each of the three filtered queries, and every
        ' parameter is passed whether or not that query's text names it.
        Dim p(4) As SqlParameter
        Dim obj As New DALLS_Order
        ' An empty index means there is no order table for the date, so the method stops before
        ' rptFund is touched.
        Dim strIndexTable As String = obj.getIndexTable(dtDate)
        If strIndexTable = "" Then
            Return Nothing
        ElseIf Not Me.execSQL(" Delete from rptFund where ID=@ID", New SqlParameter() {New SqlParameter("@ID", CPUID)}) Then
            Return Nothing
        End If
        '----------
        Dim TBOrdersName As String = "Ls_Orders_" & strIndexTable
        Dim TBOrderDetailsName As String = "Pr_OrderDetails_" & strIndexTable
        '----------
        Dim total As Double = 0
        Dim dtTotal As DataTable
        Dim p1 As Double = 0
        Dim p2 As Double = 0
        '----------
        Dim p3 As Double = 0
        Dim p4 As Integer = 0
        '----------
        Dim str_songay As Integer = 0
        '----------
        Dim Doanhthu_thanhtoanThe As Double = 0
        Dim Doanhthu_thanhtoanThenh As Integer = 0
        '----------
        Dim Doanhthu_dichvu As Double = 0
        Dim so_luong As Integer = 0
        '----------
        Dim Doanhthu_phieudoi As Double = 0
        Dim PhieuDoi As Integer = 0
        '----------
        sql = "select datediff(day,isnull(NgayNopBC,getdate()),@ngay)as val from tblConfig"
        dtTotal = Me.getTableSQL(sql, New SqlParameter() {New SqlParameter("@ngay", dtDate)})
        If Not dtTotal Is Nothing AndAlso dtTotal.Rows.Count > 0 Then
            str_songay = dtTotal.Rows(0)(0)
        End If
        '---
        sqlWhere = " and Datediff(day,v.dt_OrderDate,@dt_OrderDate)=0"
        ' A specific object wins over a group, and a group wins over the permission list. The user
        ' "admin", in any letter case, gets no object filter.
        If Not (ObjectID = "" OrElse ObjectID = "-1") Then
            sqlWhere += " and v.s_ObjectID=@ObjectID"
        ElseIf Not (ObjectGroup = "" OrElse ObjectGroup = "-1") Then
            sqlWhere += " and ob.s_ObjectGroup_ID=@ObjectGroup"
        ElseIf uid.ToLower <> "admin" Then
            ' The group list returned by DanhsachPhanquyenNhomKH is concatenated into the SQL
            ' text, not passed as a parameter.
            sqlWhere += " and ob.s_ObjectGroup_ID in " & DanhsachPhanquyenNhomKH(uid)
        End If
        '--------
        If EmpID = "" OrElse EmpID = "-1" Then
        ElseIf EmpID <> "" Then
            If b_EmpLogin Then
                sqlWhere += " and us.s_Employee_ID=@s_EmployeeID"
            Else
                sqlWhere += " and v.s_EmployeeID=@s_EmployeeID"
            End If
        End If
        If b_EmpLogin Then sqlEmpLogin = " left join ls_User us on v.s_Creator=us.s_UID"
        '----------
        sql = " select count(*) as sokhach,sum(v.m_Ordertotal) as Total,sum(v.m_Cash+v.Cash-v.v1) as Cash,sum(m_VAT) as VAT"
        sql += " from [" & TBOrdersName & "] v left join Ls_Objects ob on v.s_ObjectID=ob.s_ID"
        sql += sqlEmpLogin
        sql += " where 1=1 " & sqlWhere
        p(0) = New SqlParameter("@ObjectGroup", ObjectGroup)
        p(1) = New SqlParameter("@ObjectID", ObjectID)
        p(2) = New SqlParameter("@s_EmployeeID", EmpID)
        p(3) = New SqlParameter("@dt_OrderDate", dtDate)
        p(4) = New SqlParameter("@uid", uid)
        dtTotal = Me.getTableSQL(sql, p)
        If Not IsNothing(dtTotal) AndAlso dtTotal.Rows.Count > 0 Then
            p1 = IsNull(dtTotal.Rows(0)("Total"), 0)
            p2 = IsNull(dtTotal.Rows(0)("VAT"), 0)
            ' When stored VAT sums to zero, a 10% estimate is used instead: a Total of 1,500,000
            ' gives 150,000.
            If p2 = 0 Then
                p2 = p1 * 10 / 100
            End If

            ' total starts as gross sales and later has returns subtracted from it to form the net
            ' figure in row 2.
            total = p1
            p4 = IsNull(dtTotal.Rows(0)("sokhach"), 0)
            p3 = IsNull(dtTotal.Rows(0)("Cash"), 0)
        End If
        '------------
        sql = " select count(*) as solancathe,sum(v.Transfer)as cathe"
        sql += " from [" & TBOrdersName & "] v left join Ls_Objects ob on v.s_ObjectID=ob.s_ID"
        sql += sqlEmpLogin
        ' Only orders with a non-empty CardNumber count; a NULL CardNumber also fails the <> test
        ' and is left out.
        sql += " where v.CardNumber<>'' " & sqlWhere
        p(0) = New SqlParameter("@ObjectGroup", ObjectGroup)
        p(1) = New SqlParameter("@ObjectID", ObjectID)
        p(2) = New SqlParameter("@s_EmployeeID", EmpID)
        p(3) = New SqlParameter("@dt_OrderDate", dtDate)
        p(4) = New SqlParameter("@uid", uid)
        dtTotal = Me.getTableSQL(sql, p)
        If Not IsNothing(dtTotal) AndAlso dtTotal.Rows.Count > 0 Then
            Doanhthu_thanhtoanThe = IsNull(dtTotal.Rows(0)("cathe"), 0)
            Doanhthu_thanhtoanThenh = IsNull(dtTotal.Rows(0)("solancathe"), 0)
        End If

        ' isnull makes Total 0 when the day has no returns, while count(*) still yields one row.
        sql = " select count(*) as solan,isnull(sum(ls.m_ImportTotal),0) as Total"
        sql += " from ls_ImportReturns ls left join Ls_Objects ob on ls.s_Object_ID=ob.s_ID"
        If b_EmpLogin Then
            sql += " left join ls_User us on ls.s_UserCreate=us.s_UID"
        End If
        sql += " Where Datediff(day,ls.dt_ImportDate,@dt_OrderDate)=0"
        ' When IsObjSelectOption is set, returns are filtered by the objects saved in
        ' tmpObjSelected under CPUID, with quotes doubled, instead of by ObjectID or group. The
        ' order queries above keep the ObjectID/group filter either way.
        If Not Me.IsObjSelectOption Then
            If Not (ObjectID = "" OrElse ObjectID = "-1") Then
                sql += " and ls.s_Object_ID=@ObjectID"
            ElseIf Not (ObjectGroup = "" OrElse ObjectGroup = "-1") Then
                sql += " and ob.s_ObjectGroup_ID=@ObjectGroup"
            ElseIf uid.ToLower <> "admin" Then
                sql += " and ob.s_ObjectGroup_ID in " & DanhsachPhanquyenNhomKH(uid)
            End If
        Else
            sql += " AND ob.s_ID in (Select Object_ID from tmpObjSelected where [ID]=N'" & CPUID.Replace("'", "''") & "')"
        End If
        '--------
        If EmpID = "" OrElse EmpID = "-1" Then
        ElseIf EmpID <> "" Then
            If b_EmpLogin Then
                sql += " and us.s_Employee_ID=@s_EmployeeID"
            Else
                sql += " and ls.s_EmployeeID=@s_EmployeeID"
            End If
        End If
        '----
        p(0) = New SqlParameter("@ObjectGroup", ObjectGroup)
        p(1) = New SqlParameter("@ObjectID", ObjectID)
        p(2) = New SqlParameter("@s_EmployeeID", EmpID)
        p(3) = New SqlParameter("@dt_OrderDate", dtDate)
        p(4) = New SqlParameter("@uid", uid)
        dtTotal = Me.getTableSQL(sql, p)
        If Not IsNothing(dtTotal) AndAlso dtTotal.Rows.Count > 0 Then
            Doanhthu_phieudoi = IsNull(dtTotal.Rows(0)("Total"), 0)
            PhieuDoi = IsNull(dtTotal.Rows(0)("solan"), 0)
            ' For example, sales of 2,000,000 and returns of 300,000 give a row 2 value of
            ' 1,700,000.
            If Doanhthu_phieudoi > 0 Then
                total -= Doanhthu_phieudoi
            End If
        End If

        ' All eleven rows go in as one batch. STT fixes the display order, and Income holds both
        ' money amounts and counts.
        sql = "insert into rptFund(ID,STT,NumberID,Note,Income) values (@ID,1,'',N'Tổng doanh số bán hàng',@p1)" & vbCrLf
        sql += " insert into rptFund(ID,STT,NumberID,Note,Income) values (@ID,2,'',N'Tổng doanh số ròng',@p3)" & vbCrLf
        sql += " insert into rptFund(ID,STT,NumberID,Note,Income) values (@ID,3,'',N'Số khách giao dịch trong ngày',@p4)" & vbCrLf
        sql += " insert into rptFund(ID,STT,NumberID,Note,Income) values (@ID,4,'',N'Số lần nộp báo cáo hàng ngày',@p5)" & vbCrLf
        sql += " insert into rptFund(ID,STT,NumberID,Note,Income) values (@ID,5,'',N'Doanh thu bằng tiền mặt',@p6)" & vbCrLf
        sql += " insert into rptFund(ID,STT,NumberID,Note,Income) values (@ID,6,'',N'Doanh thu bằng thẻ tín dụng',@p7)" & vbCrLf
        sql += " insert into rptFund(ID,STT,NumberID,Note,Income) values (@ID,7,'',N'Số lần giao dịch bằng thẻ',@p8)" & vbCrLf
        sql += " insert into rptFund(ID,STT,NumberID,Note,Income) values (@ID,8,'',N'Doanh số bằng hình thức khác',@p9)" & vbCrLf
        sql += " insert into rptFund(ID,STT,NumberID,Note,Income) values (@ID,9,'',N'Số lượng phiếu',@p10)" & vbCrLf
        sql += " insert into rptFund(ID,STT,NumberID,Note,Income) values (@ID,10,'',N'Số tiền đổi/trả hàng',@p11)" & vbCrLf
        sql += " insert into rptFund(ID,STT,NumberID,Note,Income) values (@ID,11,'',N'Số lần đổi/trả hàng',@p12)"

        Dim p0(12) As SqlParameter
        p0(0) = New SqlParameter("@p1", p1)
        p0(1) = New SqlParameter("@p2", p2)
        p0(2) = New SqlParameter("@p3", total)
        p0(3) = New SqlParameter("@p4", p4)
        ' Adding 1 makes the report day that equals NgayNopBC show as 1.
        p0(4) = New SqlParameter("@p5", str_songay + 1)
        p0(5) = New SqlParameter("@p6", p3)
        p0(6) = New SqlParameter("@p7", Doanhthu_thanhtoanThe)
        p0(7) = New SqlParameter("@p8", Doanhthu_thanhtoanThenh)
        p0(8) = New SqlParameter("@p9", Doanhthu_dichvu)
        p0(9) = New SqlParameter("@p10", so_luong)
        p0(10) = New SqlParameter("@p11", Doanhthu_phieudoi)
        p0(11) = New SqlParameter("@p12", PhieuDoi)
        p0(12) = New SqlParameter("@ID", CPUID)

        ' A failed insert returns Nothing, even though the earlier delete has already run.
        If Not Me.execSQL(sql, p0) Then Return Nothing

        ' Ordering by STT returns the rows in the same sequence as the insert batch.
        sql = "select STT,NumberID,Note,Income from rptFund where ID=@ID order by STT asc"
        Return Me.getTableSQL(sql, New SqlParameter() {New SqlParameter("@ID", CPUID)})
    End Function
End Class
