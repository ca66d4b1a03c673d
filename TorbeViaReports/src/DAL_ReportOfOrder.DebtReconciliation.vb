' Builds debt-reconciliation and debt-summary data in the rptNumber work table, keyed by the
' caller's CPUID, then reads it back. Each reconciliation method writes one opening-balance row
' for an object, then one row per transaction in the date range carrying a running balance, then
' stamps period totals and the closing balance in words onto every row for that CPUID and object.
' getTotalInfo uses EXISTS to pick objects from rows already written for the CPUID, so it must run
' after them. rptTotalIncome wipes the CPUID's rows and rebuilds them as one aggregated row per
' object. STT is passed ByRef so row numbering carries over between calls for several objects.
Imports TorbeVia.DAL
Partial Public Class DAL_ReportOfOrder
    Inherits DALSQL
    ''' <summary>
    ''' Reads sales, debt receipts, returned imports and gift-exchange deductions straight from
    ''' their tables. It returns False as soon as any insert or the query fails, and rows already
    ''' inserted stay in rptNumber. The opening row keeps the caller's STT, and each transaction row
    ''' adds one to it.
    ''' </summary>
    Public Function rptDoiChieuCongNo_00(ByVal CPUID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByRef STT As Integer, ByVal m_SysCurChar As String, ByVal maChiNhanh As Integer) As Boolean

        Dim dalPublic As New TorbeVia.DAL.DAL_Public

        Dim Goidau_cuoiky As Double
        Dim Goidau_dauky As Double
        Dim Goidau_dauky_begin As Double
        Dim GoidauPhatsinh As Double
        'TỒN ĐẦU KỲ:
        Goidau_dauky = getBeginInstockIncome(Object_ID, fromDate, 0)
        Goidau_dauky_begin = Goidau_dauky
        Dim dalIncome As New TorbeVia.DAL.DALLS_Income
        GoidauPhatsinh = 0
        Goidau_cuoiky = 0
        Dim sSQL As String = ""
        'Step 1: Insert tinh ton dau ky
        sSQL += " Insert into rptNumber([ID],[NumberID],[s_EmployeeID],[Debt],[Pay],[Instock],[nDay],nDayOver,[IDSort])"
        ' nDay -3 and nDayOver -1 mark the opening row, so the total subqueries in the final
        ' update, which filter nDayOver 0, 1 and 3, leave it out.
        sSQL += " values(@ID,@NumberID,@Object_ID,0,0,@Instock,-3,-1,@IDSort)"
        ' The array is reused by the later query and the final update, which put new parameters in
        ' the same slots; slot 5 is filled only for the update.
        Dim arrPara(5) As SqlClient.SqlParameter
        arrPara(0) = New SqlClient.SqlParameter("@NumberID", getMsgRpt("Đầu kỳ"))
        arrPara(1) = New SqlClient.SqlParameter("@Object_ID", Object_ID)
        arrPara(2) = New SqlClient.SqlParameter("@Instock", Goidau_dauky)
        arrPara(3) = New SqlClient.SqlParameter("@IDSort", STT)
        arrPara(4) = New SqlClient.SqlParameter("@ID", CPUID)
        If execSQL(sSQL, arrPara) = False Then Return False
        ' STEP2 : Insert Noi dung cong no phat sinh
        sSQL = " SELECT s_ID, v.s_Order_ID as s_NumberID, v.m_Ordertotal as Debt ,cast(0 as float)as Tra, v.dt_OrderDate as dt_DayMonth,"
        sSQL += " N'Xuất Bán Hàng' as Str , v.s_Note, cast(0 as int)as IDSort, v.i_IDSort, "
        sSQL += " cast(Convert(nvarchar(15),v.dt_OrderDate,111) as smalldatetime)as Ngay, cast(-1 as int) as iLoai, v.m_Per, v.m_VAT"
        sSQL += " FROM dbo.V_FullOrder AS v"
        sSQL += " WHERE v.s_ObjectID=@Object_ID and " + getQueryDate(fromDate, toDate, "v.dt_OrderDate")
        ' A nonzero maChiNhanh limits rows to that branch. With zero and IsMultichinhanh set,
        ' PhanQuyenChinhanh's fragment is appended. Otherwise no branch filter is added. The
        ' gift-exchange branch takes no branch condition at all.
        If maChiNhanh <> 0 Then
            sSQL += " And v.maChiNhanh=@MaChiNhanh"
        ElseIf IsMultichinhanh Then
            sSQL += PhanQuyenChinhanh("", "v")
        End If
        sSQL += vbCrLf
        sSQL += " UNION ALL"
        sSQL += vbCrLf
        ' A receipt lowers the balance by m_Total plus m_Discount minus m_Diff, with a null m_Diff
        ' counted as 0. For example, 900 + 100 - 50 gives Tra 950.
        sSQL += " SELECT s_ID, s_NumberID,cast(0 as float)as Debt, m_Total+m_Discount-isnull(v.m_Diff,0) as Tra, dt_DayMonth,"
        ' The filter below keeps only i_PaymentDebt 0 and 1, so the third label does not appear in
        ' this query.
        sSQL += " Str=case when i_PaymentDebt=0 then N'Thu tiền công nợ' when i_PaymentDebt=1 then N'Thu từ tiền gối đầu' else  N'Thu vào tiền gối đầu'  end ,"
        sSQL += " s_Note,cast(1 as int) as IDSort,i_IDSort, "
        sSQL += " cast(Convert(nvarchar(15),dt_DayMonth,111)as smalldatetime)as Ngay,i_PaymentDebt,0,0"
        sSQL += " FROM dbo.LS_Income v"
        sSQL += " WHERE v.i_PaymentReason=0 AND s_Object_ID=@Object_ID AND " + getQueryDate(fromDate, toDate, "dt_DayMonth")
        sSQL += " AND i_PaymentDebt IN (0,1)"
        If maChiNhanh <> 0 Then
            sSQL += " And maChiNhanh=@MaChiNhanh"
        ElseIf IsMultichinhanh Then
            sSQL += PhanQuyenChinhanh("", "")
        End If
        sSQL += vbCrLf
        sSQL += " UNION ALL"
        sSQL += vbCrLf
        ' A returned import lowers the balance by m_ImportTotal minus tiencoc. Only rows with
        ' b_IsDebt 0 or null and a total above tiencoc are taken. For example, 1000 - 300 gives
        ' Tra 700.
        sSQL += " SELECT s_ID, v.s_Import_ID as s_NumberID, cast(0 as float)as Debt,v.m_ImportTotal-v.tiencoc as Tra, v.dt_ImportDate as dt_DayMonth,"
        sSQL += " N'Nhập Hàng Trả' as Str , v.s_Note,cast(3 as int) as IDSort,i_IDSort, "
        sSQL += " cast(Convert(nvarchar(15),v.dt_ImportDate,111)as smalldatetime)as Ngay,cast(-2 as int) as i_PaymentDebt,v.m_Discount as m_Per,0"
        sSQL += " FROM LS_ImportReturns AS v"
        sSQL += " WHERE isnull(v.b_IsDebt,0)=0 AND v.m_ImportTotal>v.tiencoc and v.s_Object_ID=@Object_ID and " + getQueryDate(fromDate, toDate, "v.dt_ImportDate")
        If maChiNhanh <> 0 Then
            sSQL += " And v.maChiNhanh=@MaChiNhanh"
        ElseIf IsMultichinhanh Then
            sSQL += PhanQuyenChinhanh("", "v")
        End If
        sSQL += vbCrLf
        sSQL += " UNION ALL"
        sSQL += vbCrLf
        ' The numeric ID is cast to nvarchar so the column lines up with the text s_ID of the
        ' other branches.
        sSQL += " SELECT CAST([ID] as nvarchar(50)) as ID, N'' as s_NumberID, cast(0 as float)as Debt,pr.Tiencantru as Tra, ls.dtDate as dt_DayMonth,"
        sSQL += " N'Đổi quà cần trừ nợ' as Str , ls.Note,cast(3 as int) as IDSort,0 as i_IDSort, "
        sSQL += " cast(Convert(nvarchar(15),ls.dtDate,111)as smalldatetime)as Ngay,cast(-2 as int) as i_PaymentDebt,0 as m_Per,0"
        sSQL += " from Ls_Dottangqua ls  "
        sSQL += " JOIN PR_DotTangqua pr ON pr.Dot_ID=ls.ID"
        sSQL += " Where pr.Doiqua=0"
        sSQL += " AND pr.[Object_ID]=@Object_ID and " + getQueryDate(fromDate, toDate, "ls.dtDate")
        ' The ORDER BY sorts the whole union by the day with the time stripped (style 111), then
        ' by IDSort, then by i_IDSort. The running balance computed in the loop depends on this
        ' order.
        sSQL += " ORDER BY Ngay ASC,IDSort ASC,i_IDSort asc"
        arrPara(0) = New SqlClient.SqlParameter("@ID", CPUID)
        arrPara(1) = New SqlClient.SqlParameter("@Object_ID", Object_ID)
        arrPara(2) = New SqlClient.SqlParameter("@fromDate", fromDate)
        arrPara(3) = New SqlClient.SqlParameter("@toDate", toDate)
        arrPara(4) = New SqlClient.SqlParameter("@MaChiNhanh", maChiNhanh)
        Dim tblList As DataTable = Me.getTableSQL(sSQL, arrPara)
        'Insert into Table rptNumber
        If tblList Is Nothing Then Return False
        sSQL = "Insert into rptNumber([ID],[Object_ID],[DayMonth],[NumberID],[s_EmployeeID],[Debt],[Pay],[Instock],"
        sSQL += " [KeyNumber],[Note],[nDay],nDayOver,[IDSort])"
        sSQL += " values(@ID,@Object_ID,@DayMonth,@NumberID,@s_EmployeeID,@Debt,@Pay,@Instock,@Str,@Note,@iLoai,@iLoai2,@IDSort)"
        Dim arrPara2(12) As SqlClient.SqlParameter
        ' Each row adds Debt minus Tra to Goidau_dauky and stores the result as Instock. For
        ' example, an opening balance of 500, then a sale of 200, gives 700; a receipt of 300
        ' after that gives 400.
        For Each rows As DataRow In tblList.Rows 'Các phát sinh khác
            STT += 1
            Goidau_dauky += CDbl(rows("Debt")) - CDbl(rows("Tra"))
            arrPara2(0) = New SqlClient.SqlParameter("@ID", CPUID)
            ' The source document's s_ID goes into Object_ID, and the object being reconciled goes
            ' into s_EmployeeID. The final update and getTotalInfo filter on s_EmployeeID.
            arrPara2(1) = New SqlClient.SqlParameter("@Object_ID", rows("s_ID"))
            arrPara2(2) = New SqlClient.SqlParameter("@DayMonth", rows("dt_DayMonth"))
            arrPara2(3) = New SqlClient.SqlParameter("@NumberID", rows("s_NumberID"))
            arrPara2(4) = New SqlClient.SqlParameter("@Debt", rows("Debt"))
            arrPara2(5) = New SqlClient.SqlParameter("@Pay", rows("Tra"))
            arrPara2(6) = New SqlClient.SqlParameter("@Instock", Goidau_dauky)
            arrPara2(7) = New SqlClient.SqlParameter("@IDSort", STT)
            arrPara2(8) = New SqlClient.SqlParameter("@s_EmployeeID", Object_ID)
            arrPara2(9) = New SqlClient.SqlParameter("@Str", rows("Str"))
            arrPara2(10) = New SqlClient.SqlParameter("@Note", rows("s_Note"))
            ' nDay receives iLoai, and nDayOver receives the IDSort category 0, 1 or 3 that the
            ' totals update groups by.
            arrPara2(11) = New SqlClient.SqlParameter("@iLoai", rows("iLoai"))
            arrPara2(12) = New SqlClient.SqlParameter("@iLoai2", rows("IDSort"))
            If execSQL(sSQL, arrPara2) = False Then Return False
        Next
        'Update:Tong tien ban hang (trong ky)
        'Update:Tong tien thu ve (trong ky)
        'Update:Tong tien tra lai (trong ky)
        'Update:Tro tien bang chu
        Dim Words As String = ""
        ' When the closing balance is exactly 0, Words stays empty.
        If Goidau_dauky <> 0 Then
            Words = dalPublic.ReadMoneyToChar(Goidau_dauky, m_SysCurChar)
        End If
        ' The same totals are written to every row for this CPUID and object, the opening row
        ' included. Ban is the sum of Debt over sale rows (nDayOver 0). TraTien is the sum of Pay
        ' over receipt rows (nDayOver 1, nDay 0 or 1). TraHang is the sum of Pay over nDayOver 3
        ' rows, which covers both returned imports and gift deductions.
        sSQL = "Update rptNumber set PayCommission=tt.Ban,PayReturn=tt.TraHang,PayOutcome=tt.TraTien,"
        sSQL += " [InstockBegin]=@GoidauDauky , [DebtOutcome]=@CongNoDauKy,Commission=@GoidauCuoiky, OrderID=@Words from ("
        sSQL += " Select sum(kq.Ban)as Ban, sum(kq.TraTien) as TraTien, sum(kq.TraHang)as TraHang from ("
        sSQL += " Select sum(Debt) as Ban,Cast(0 as float)as TraTien,Cast(0 as float)as TraHang"
        sSQL += " from rptNumber where ID=@ID and s_EmployeeID=@Object_ID and nDayOver=0"
        sSQL += " Union all"
        sSQL += " Select Cast(0 as float) as Ban,sum(Pay)as TraTien,Cast(0 as float)as TraHang"
        sSQL += " from rptNumber where ID=@ID and s_EmployeeID=@Object_ID and nDayOver=1 and nDay in(0,1)"
        sSQL += " Union all"
        sSQL += " Select Cast(0 as float) as Ban,Cast(0 as float) as TraTien, sum(Pay)as TraHang"
        sSQL += " from rptNumber where ID=@ID and s_EmployeeID=@Object_ID and nDayOver=3)as kq)as tt"
        sSQL += " Where ID=@ID and s_EmployeeID=@Object_ID"
        arrPara(0) = New SqlClient.SqlParameter("@ID", CPUID)
        arrPara(1) = New SqlClient.SqlParameter("@Object_ID", Object_ID)
        ' @GoidauDauky is bound to GoidauPhatsinh, which is set to 0 and not changed in this
        ' method. The opening balance goes to DebtOutcome through @CongNoDauKy, and the closing
        ' balance goes to Commission.
        arrPara(2) = New SqlClient.SqlParameter("@GoidauDauky", GoidauPhatsinh)
        arrPara(3) = New SqlClient.SqlParameter("@GoidauCuoiky", Goidau_dauky)
        arrPara(4) = New SqlClient.SqlParameter("@Words", Words)
        arrPara(5) = New SqlClient.SqlParameter("@CongNoDauKy", Goidau_dauky_begin)

        Return execSQL(sSQL, arrPara)
    End Function

    ''' <summary>
    ''' Follows the same three steps but reads transactions from a view: V_DebtSale when iForm is 0,
    ''' otherwise V_DebtSale2 with getBeginInstockIncome2 for the opening balance. Any exception
    ''' shows a message box, and the function then ends without a Return, so it yields False.
    ''' </summary>
    Public Function rptDoiChieuCongNo(ByVal CPUID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByRef STT As Integer, ByVal m_SysCurChar As String, ByVal maChiNhanh As Integer, ByVal iForm As Integer) As Boolean
        Try
            Dim dalPublic As New TorbeVia.DAL.DAL_Public
            Dim viewName As String = "V_DebtSale"
            'Tồn đầu kỳ
            Dim Goidau_dauky As Double = 0
            If iForm = 0 Then
                Goidau_dauky = getBeginInstockIncome(Object_ID, fromDate, 0)
            Else
                viewName = "V_DebtSale2"
                Goidau_dauky = getBeginInstockIncome2(Object_ID, fromDate)
            End If


            Dim Goidau_dauky_begin As Double
            Goidau_dauky_begin = Goidau_dauky
            Dim dalIncome As New TorbeVia.DAL.DALLS_Income
            Dim TraTienPhatSinh As Double
            Dim BanHangPhatSinh As Double
            BanHangPhatSinh = 0
            TraTienPhatSinh = 0
            Dim sSQL As String = ""
            'TỒN ĐẦU KỲ:
            'STEP1:DEBT OF BEGIN
            sSQL = "Insert into rptNumber([ID],[NumberID],[s_EmployeeID],[Debt],[Pay],[Instock],InstockBegin,[nDay],nDayOver,[IDSort])"
            sSQL += " values(@ID,@NumberID,@Object_ID,0,0,@Instock,@Instock,-3,-1,@IDSort)"
            Dim arrPara(5) As SqlClient.SqlParameter
            arrPara(0) = New SqlClient.SqlParameter("@NumberID", getMsgRpt("Đầu kỳ"))
            arrPara(1) = New SqlClient.SqlParameter("@Object_ID", Object_ID)
            arrPara(2) = New SqlClient.SqlParameter("@Instock", Goidau_dauky)
            arrPara(3) = New SqlClient.SqlParameter("@IDSort", STT)
            arrPara(4) = New SqlClient.SqlParameter("@ID", CPUID)
            If execSQL(sSQL, arrPara) = False Then Return False
            'STEP2:
            'Insert noi dung cong no
            sSQL = "Select * from " & viewName
            ' viewName is one of the two literals chosen above, so the concatenated view name does
            ' not come from caller input.
            sSQL += " where [Object_ID]=@Object_ID AND " + getQueryDate(fromDate, toDate, "DayMonth")
            sSQL += " Order by DayMonth asc,Ordinal asc,Number_ID asc"
            arrPara(0) = New SqlClient.SqlParameter("@ID", CPUID)
            arrPara(1) = New SqlClient.SqlParameter("@Object_ID", Object_ID)
            arrPara(2) = New SqlClient.SqlParameter("@fromDate", fromDate)
            arrPara(3) = New SqlClient.SqlParameter("@toDate", toDate)
            arrPara(4) = New SqlClient.SqlParameter("@MaChiNhanh", maChiNhanh)
            Dim tblList As DataTable = Me.getTableSQL(sSQL, arrPara)
            'Insert into Table rptNumber
            If tblList Is Nothing Then Return False
            'Các phát sinh khác
            sSQL = "Insert into rptNumber([ID],[Object_ID],[DayMonth],[NumberID],[s_EmployeeID],[Debt],[Pay],[Instock]"
            sSQL += ",[KeyNumber],[Note],[nDay],nDayOver,[IDSort],PayReturn,PayOutcome,InstockBegin)"
            sSQL += " values(@ID,@Object_ID,@DayMonth,@NumberID,@s_EmployeeID,@Debt,@Pay,@Instock"
            sSQL += ",@Str,@Note,@iLoai,@iLoai2,@IDSort,@PayReturn,@PayOutcome,@InstockBegin)"
            ' Rows with a null DayMonth are stored with this default date instead of failing the
            ' conversion.
            Dim dDateDefault As Date = CDate("1900-1-1")
            Dim Debt As Double = 0
            Dim Pay As Double = 0
            Dim PayReturn As Double = 0
            For Each rows As DataRow In tblList.Rows 'Các phát sinh khác
                STT += 1
                Dim dDate As Date = CDate(IsNull(rows("DayMonth"), dDateDefault))
                Dim Debt331 As Double
                ' Column 331 raises the balance and Pay331 lowers it. IsNull turns nulls into 0.
                Debt331 = IsNull(rows("331"), 0)
                Dim Pay331 As Double
                Pay331 = IsNull(rows("Pay331"), 0)
                Dim Description As String = rows("Description").ToString
                Dim Ghichu As String = rows("Ghichu").ToString
                Dim TypeDebt As Integer = IsNull(rows("TypeDebt"), 0)
                Dim iOrdinal As Integer = IsNull(rows("Ordinal"), 0)
                Dim Number_ID As String = rows("Number_ID").ToString
                Dim CustomerID As String = rows("ID").ToString
                Dim PayReturnRow As Double = 0
                Dim PayOuticomeRow As Double = 0
                'cong no
                Goidau_dauky += Debt331 - Pay331
                Debt += Debt331
                ' Only TypeDebt 2 and 3 feed the separate totals. A type 2 row with Pay331 of 150
                ' puts 150 in that row's PayOutcome and adds 150 to Pay. A type 3 row does the
                ' same with PayReturn. Other types change only the running balance and Debt.
                Select Case TypeDebt
                    Case 0 'Thu tien cong no

                    Case 1 'Thu tien goi dau
                    Case 2 'Thu tra hang
                        PayOuticomeRow = Pay331
                        'CHI TIEN VAO DOANH THU
                        Pay += Pay331
                    Case 3 'Thu tra tien hang
                        PayReturnRow = Pay331
                        PayReturn += Pay331
                    Case 8

                End Select
                ' A new 16-slot array is built for each row, so no parameter from the previous row
                ' is carried over.
                Dim arrPara2(15) As SqlClient.SqlParameter
                arrPara2(0) = New SqlClient.SqlParameter("@ID", CPUID)
                arrPara2(1) = New SqlClient.SqlParameter("@Object_ID", CustomerID)
                arrPara2(2) = New SqlClient.SqlParameter("@DayMonth", dDate)
                arrPara2(3) = New SqlClient.SqlParameter("@NumberID", Number_ID)
                arrPara2(4) = New SqlClient.SqlParameter("@Debt", Debt331)
                arrPara2(5) = New SqlClient.SqlParameter("@Pay", Pay331)
                arrPara2(6) = New SqlClient.SqlParameter("@Instock", Goidau_dauky)
                arrPara2(7) = New SqlClient.SqlParameter("@IDSort", STT)
                arrPara2(8) = New SqlClient.SqlParameter("@s_EmployeeID", Object_ID)
                arrPara2(9) = New SqlClient.SqlParameter("@Str", Description)
                arrPara2(10) = New SqlClient.SqlParameter("@Note", Ghichu)
                arrPara2(11) = New SqlClient.SqlParameter("@iLoai", TypeDebt)
                arrPara2(12) = New SqlClient.SqlParameter("@iLoai2", iOrdinal)
                arrPara2(13) = New SqlClient.SqlParameter("@PayReturn", PayReturnRow)
                arrPara2(14) = New SqlClient.SqlParameter("@PayOutcome", PayOuticomeRow)
                ' Every transaction row carries the period's opening balance in InstockBegin, not
                ' the running balance before that row.
                arrPara2(15) = New SqlClient.SqlParameter("@InstockBegin", Goidau_dauky_begin)
                If execSQL(sSQL, arrPara2) = False Then Return False
            Next
            'Update:Tong tien ban hang (trong ky)
            'Update:Tong tien thu ve (trong ky)
            'Update:Tong tien tra lai (trong ky)
            'Update:Tro tien bang chu
            Dim Words As String = ""
            If Goidau_dauky <> 0 Then
                Words = dalPublic.ReadMoneyToChar(Goidau_dauky, m_SysCurChar)
            End If
            ' Stamps the period totals onto every row for this CPUID and object: TotalDebt is the
            ' sum of column 331, TotalIncome is the type 2 payments and TotalReturn is the type 3
            ' payments. The closing balance is stored only in words here; in figures it is the
            ' Instock of the last transaction row.
            sSQL = "Update rptNumber set OrderID=@Words"
            sSQL += ",TotalDebt=@TotalDebt"
            sSQL += ",TotalIncome=@TotalIncome"
            sSQL += ",TotalReturn=@TotalReturn"
            sSQL += " Where ID=@ID and s_EmployeeID=@Object_ID"
            arrPara(0) = New SqlClient.SqlParameter("@ID", CPUID)
            arrPara(1) = New SqlClient.SqlParameter("@Object_ID", Object_ID)
            arrPara(2) = New SqlClient.SqlParameter("@TotalDebt", Debt)
            arrPara(3) = New SqlClient.SqlParameter("@TotalReturn", PayReturn)
            arrPara(4) = New SqlClient.SqlParameter("@Words", Words)
            arrPara(5) = New SqlClient.SqlParameter("@TotalIncome", Pay)
            Return execSQL(sSQL, arrPara)
        Catch er As Exception
            MsgBox(er.Message, MsgBoxStyle.Critical)
        End Try
    End Function
    ''' <summary>
    ''' Returns one Total per iType: 0 and 1 are Instock and PayOutcome from rptNumber rows whose
    ''' PayReturnOutcome is -3. Types 2, 3 and 4 are the sums of orders, receipts and import returns
    ''' in the range for objects found in s_EmployeeID of this CPUID's rows. isnull(sum(...),0)
    ''' makes branches 2 to 4 yield one row each, even when nothing matches.
    ''' </summary>
    Public Function getTotalInfo(ByVal CPUID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal maChiNhanh As Integer) As DataTable
        Dim sSQL As String = ""
        sSQL += " Select Instock as Total ,cast(0 as int)as iType from rptNumber where [ID]=@ID and [PayReturnOutcome]=-3"
        sSQL += " UNION ALL"
        sSQL += " Select PayOutcome ,cast(1 as int) from rptNumber where [ID]=@ID and [PayReturnOutcome]=-3"
        sSQL += " UNION ALL"
        sSQL += " SELECT isnull(sum(v.m_Ordertotal),0) ,cast(2 as int)  "
        sSQL += " FROM dbo.V_FullOrder AS v"
        sSQL += " WHERE " + getQueryDate(fromDate, toDate, "v.dt_OrderDate")
        sSQL += " and Exists (Select s_EmployeeID from rptNumber where ID=@ID and v.s_ObjectID=s_EmployeeID)"
        If maChiNhanh <> 0 Then
            sSQL += " And v.maChiNhanh=@MaChiNhanh"
        ElseIf IsMultichinhanh Then
            sSQL += PhanQuyenChinhanh("", "v")
        End If
        sSQL += vbCrLf
        sSQL += " UNION ALL"
        sSQL += vbCrLf
        ' Unlike the reconciliation query, receipts here count m_Total plus m_Discount without
        ' subtracting m_Diff. Only rows with a null i_Item_ID and an i_PaymentDebt below 2 are
        ' counted.
        sSQL += " SELECT isnull(sum(m_Total+m_Discount),0)as Total ,cast(3 as int) as Type "
        sSQL += " FROM dbo.LS_Income"
        sSQL += " WHERE i_Item_ID is null AND  " + getQueryDate(fromDate, toDate, "dt_DayMonth")
        sSQL += " AND i_PaymentDebt<2"
        sSQL += " and Exists (Select s_EmployeeID from rptNumber where ID=@ID and LS_Income.s_Object_ID=s_EmployeeID)"
        If maChiNhanh <> 0 Then
            sSQL += " And maChiNhanh=@MaChiNhanh"
        ElseIf IsMultichinhanh Then
            sSQL += PhanQuyenChinhanh("", "")
        End If
        sSQL += " UNION ALL"
        sSQL += vbCrLf
        ' Import returns are summed at their full m_ImportTotal, with no tiencoc deduction and no
        ' check that the total exceeds it.
        sSQL += " SELECT isnull(sum(v.m_ImportTotal),0)as Total ,cast(4 as int) as Type "
        sSQL += " FROM LS_ImportReturns AS v"
        sSQL += " WHERE isnull(v.b_IsDebt,0)=0 and " + getQueryDate(fromDate, toDate, "v.dt_ImportDate")
        sSQL += " and Exists (Select s_EmployeeID from rptNumber where ID=@ID and v.s_Object_ID=s_EmployeeID)"
        If maChiNhanh <> 0 Then
            sSQL += " And v.maChiNhanh=@MaChiNhanh"
        ElseIf IsMultichinhanh Then
            sSQL += PhanQuyenChinhanh("", "v")
        End If
        Dim arrPara(1) As SqlClient.SqlParameter
        arrPara(0) = New SqlClient.SqlParameter("@ID", CPUID)
        arrPara(1) = New SqlClient.SqlParameter("@MaChiNhanh", maChiNhanh)
        Return getTableSQL(sSQL, arrPara)
    End Function
    Public Function rptTotalIncome(ByVal CPUID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal iType As Integer) As DataTable
        fromDate = CDate(Format(fromDate, "yyyy-MM-dd"))
        toDate = CDate(Format(toDate.AddDays(1), "yyyy-MM-dd"))
        Dim arrPara(6) As SqlClient.SqlParameter
        Dim sSQL As String = ""
        'Tao Table Tam -Tinh tong Ban hang,Tong tra tien,Trong tra hang
        arrPara(0) = New SqlClient.SqlParameter("@ID", CPUID)
        arrPara(1) = New SqlClient.SqlParameter("@Object_ID", Object_ID)
        arrPara(2) = New SqlClient.SqlParameter("@fromDate", fromDate)
        arrPara(3) = New SqlClient.SqlParameter("@toDate", toDate)
        arrPara(4) = New SqlClient.SqlParameter("@ObjectGroup_ID", ObjectGroup_ID)
        ' @MaChiNhanh is bound to 0, and no branch condition is added anywhere in this method.
        arrPara(5) = New SqlClient.SqlParameter("@MaChiNhanh", 0)
        arrPara(6) = New SqlClient.SqlParameter("@uid", uid)
        'Nếu là công nợ đối với nhà sản xuất thì dùng bảng V_DebtSale2
        Dim viewName As String = "V_DebtSale"
        ' Per the comment above, an iType of 1 switches all view-based subqueries to V_DebtSale2.
        If iType = 1 Then viewName = "V_DebtSale2"
        ' The delete and insert run as one batch. Every rptNumber row for this CPUID is removed
        ' first, including rows written by the reconciliation methods.
        sSQL = "Delete from rptNumber where [ID]=@ID"
        sSQL += vbNewLine
        sSQL += " Insert into rptNumber([ID],[Object_ID],[InstockBegin],[Debt],[Pay],[PayReturn],Commission,m_Per) "
        sSQL += vbNewLine
        ' For each object: InstockBegin is the sum of 331 minus pay331 before fromDate. Debt is
        ' the sum of 331 in the range. Pay and PayReturn are the pay331 totals for TypeDebt 2 and
        ' 3. Commission is the sum of Ls_Income discounts in the range. m_Per is the object's
        ' Instock_Deposit_Income. The LEFT JOINs with isnull give 0 where an object has no
        ' matching rows.
        sSQL += " Select @ID,ls.s_ID,isnull(b.T,0) as dk,isnull(p.T,0) as phatsinh,isnull(tr.T,0) as trano,isnull(th.T,0) as trahang,isnull(ic.T,0),ls.Instock_Deposit_Income"
        sSQL += " FROM ls_Objects ls "
        sSQL += vbNewLine
        sSQL += " LEFT JOIN"
        sSQL += vbNewLine
        ' This discount subquery reads Ls_Income directly, so it does not change with iType.
        sSQL += " (Select s_Object_ID, isnull(Sum([m_Discount]),0) as T FROM Ls_Income WHERE m_Discount<>0 AND dt_dayMonth>=@fromDate and dt_dayMonth<@toDate"
        sSQL += " GROUP BY s_Object_ID) as ic On ls.s_ID=ic.s_Object_ID"
        sSQL += vbNewLine
        sSQL += " LEFT JOIN"
        sSQL += vbNewLine
        sSQL += " (Select Object_ID, isnull(Sum([331]-pay331),0) as T FROM " & viewName & " WHERE dayMonth<@fromDate"
        sSQL += " "
        sSQL += " GROUP BY Object_ID) as b On ls.s_ID=b.Object_ID"
        sSQL += vbNewLine
        sSQL += " LEFT JOIN"
        sSQL += vbNewLine
        sSQL += " (Select Object_ID, isnull(Sum([331]),0) as T FROM " & viewName & " WHERE dayMonth>=@fromDate and dayMonth<@toDate"
        sSQL += " GROUP BY Object_ID) as p On ls.s_ID=p.Object_ID"
        sSQL += vbNewLine
        sSQL += " LEFT JOIN"
        sSQL += vbNewLine
        sSQL += " (Select Object_ID, isnull(Sum([pay331]),0) as T FROM " & viewName & " WHERE TypeDebt=2 and dayMonth>=@fromDate and dayMonth<@toDate"
        sSQL += " GROUP BY Object_ID) as tr  On ls.s_ID=tr.Object_ID"
        sSQL += vbNewLine
        sSQL += " LEFT JOIN"
        sSQL += vbNewLine
        sSQL += " (Select Object_ID, isnull(Sum([pay331]),0) as T FROM " & viewName & " WHERE TypeDebt=3 and dayMonth>=@fromDate and dayMonth<@toDate"
        sSQL += " GROUP BY Object_ID) as th  On ls.s_ID=th.Object_ID"
        sSQL += " WHERE 1=1"
        ' Without the selection option, the filter is a single object, else a group, else the
        ' permitted groups from DanhsachPhanquyenNhomKH for users other than admin; admin with no
        ' object or group gets every object. The uid check ignores case. With the option set, the
        ' list comes from DanhSachChonKhachHang for this CPUID.
        If IsObjSelectOption = False Then
            If Object_ID <> "" Then
                sSQL += " and ls.s_ID=@Object_ID"
            ElseIf ObjectGroup_ID <> "" Then
                sSQL += " and ls.s_ObjectGroup_ID=@ObjectGroup_ID"
            ElseIf uid.ToLower <> "admin" Then
                sSQL += " and ls.s_ObjectGroup_ID in " + DanhsachPhanquyenNhomKH(uid)
            End If
        Else
            sSQL &= " AND ls.s_ID in " & DanhSachChonKhachHang(CPUID)
        End If
        ' If the rebuild fails, the method returns Nothing instead of a table.
        If execSQL(sSQL, arrPara) = False Then Return Nothing
        'Make reporting
        sSQL = "Delete from rptNumber where [InstockBegin]=0 and [Debt]=0 and [Pay]=0 and [PayReturn]=0 and [ID]=@ID"
        ' The closing balance also subtracts m_Per. For example, 1000 + 500 - 200 - 100 - 50 gives
        ' Instock 1150, while Instock2, computed without m_Per, is 1200.
        sSQL += " Update rptNumber set Instock=[InstockBegin]+[Debt]-[Pay]-[PayReturn]-[m_Per] where [ID]=@ID"
        sSQL += vbNewLine
        sSQL += " Select ls.s_Object_ID,ls.s_Name"
        sSQL += " ,ls.s_Address,ls.s_Phone1"
        sSQL += " ,r.[InstockBegin],r.[Debt],r.[Pay],r.[PayReturn],r.m_per,r.Instock"
        sSQL += " ,Instock2=[InstockBegin]+[Debt]-[Pay]-[PayReturn]"
        ' The comma join acts as an inner join, so rows whose Object_ID has no ls_Objects match
        ' are left out. Results are ordered by name.
        sSQL += " from rptNumber r, ls_Objects ls where r.[Object_ID]=ls.s_ID and r.[ID]=@ID Order by ls.s_Name asc"
        Dim arrPara1(0) As SqlClient.SqlParameter
        arrPara1(0) = New SqlClient.SqlParameter("@ID", CPUID)
        Return getTableSQL(sSQL, arrPara1)
    End Function
End Class
