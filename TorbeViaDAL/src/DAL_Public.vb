Imports System.Data.SqlClient
''' <summary>
''' Helpers shared by the data classes: document numbering, identity reset, amounts in words,
''' the debt summary of one customer or supplier, and the record counts compared with head
''' office.
''' </summary>
Public Class DAL_Public
    Inherits DALSQL

    ''' <summary>
    ''' Returns {next number, suffix} for a numbering type of tblConfigNumber, the same rule as
    ''' DALSQL_MOBILE.getNumberID (the table and column of each type come from its map), read inside
    ''' the caller's transaction when cn is given. Two empty strings when the type has no row or a
    ''' query fails.
    ''' </summary>
    Public Function getNumberID(ByVal iTypeNumber As Integer, ByVal dayMonth As Date, Optional ByVal cn As M_Connection = Nothing) As String()
        Dim dataReturn As String() = New String(1) {"", ""}
        Dim dtConfig As DataTable = getTableSQL(cn, "Select * from tblConfigNumber where i_TypeNumber=@s_TypeNumber", New SqlParameter("@s_TypeNumber", iTypeNumber))
        If dtConfig Is Nothing OrElse dtConfig.Rows.Count = 0 Then Return dataReturn
        Dim sPrefix As String = IsNull(dtConfig.Rows(0)("s_Prefix"), ""), sFormatNumber As String = IsNull(dtConfig.Rows(0)("s_Format"), ""), iPosPrefix As Integer = IsNull(dtConfig.Rows(0)("i_PositionPrefix"), 0)
        Dim sPartMonth As String = Format(dayMonth, sFormatNumber).Replace("/", String.Empty)
        If sPrefix <> "" Then
            If iPosPrefix = 0 Then
                sPartMonth = sPrefix & sPartMonth
            Else
                sPartMonth += sPrefix
            End If
        End If
        Dim tblColumn As String() = DALSQL_MOBILE.getTableColumn(iTypeNumber)
        Dim sCol As String = tblColumn(1), sTbl As String = tblColumn(0)
        If sTbl = "" Then Return dataReturn
        Dim sSQL As String = "Select isnull(Max(cast(left([" & sCol & "],charindex('-',[" & sCol & "],1) -1)as numeric)),0)+1 as i_MaxNumber"
        sSQL &= " from [" & sTbl & "] where charindex('-',[" & sCol & "],1)>0 and isnumeric(left([" & sCol & "],charindex('-',[" & sCol & "],1) -1))=1 "
        sSQL &= " and Right([" & sCol & "],Len([" & sCol & "])-charindex('-',[" & sCol & "],1))=@Part2"
        dtConfig = getTableSQL(cn, sSQL, New SqlParameter("@Part2", sPartMonth))
        If dtConfig Is Nothing OrElse dtConfig.Rows.Count = 0 Then Return dataReturn
        dataReturn(0) = dtConfig.Rows(0)("i_MaxNumber").ToString
        dataReturn(1) = sPartMonth
        Return dataReturn
    End Function

    ''' <summary>
    ''' Sets the identity of a table back to its highest remaining value, so the next insert
    ''' follows on after rows were deleted (getNextID reads that identity).
    ''' </summary>
    Public Sub ResetIndentity(ByVal sTable As String)
        Dim t As String = "[" & Replace(sTable, "]", "]]") & "]"
        execSQL("Declare @m numeric(18,0) Select @m=isnull(max($IDENTITY),0) from " & t & " DBCC CHECKIDENT('" & Replace(t, "'", "''") & "', RESEED, @m)")
    End Sub

    ''' <summary>
    ''' The amount in Vietnamese words followed by the currency name, e.g. 1500 and "đồng" give
    ''' "Một nghìn năm trăm đồng".
    ''' </summary>
    Public Function ReadMoneyToChar(ByVal dMoney As Double, ByVal sCurr As String) As String
        Return New TorbeVia.Ulti.ClsUti().convertMoney(CDec(dMoney), sCurr)
    End Function

    ''' <summary>
    ''' One row with the debt of one customer (isCustomer True: receipts V_NumberIncomeNew, sales
    ''' V_FullOrder) or supplier (payments V_NumberOutcomeNew, imports Ls_Imports) at toDate:
    ''' TotalIncome is the open debt, TotalOutcome the other side, the "Over ..." columns the debt
    ''' by days past its payment term (as rptThongkeNoquaHan buckets it), and the "Trade ..."
    ''' columns the turnover in the month and year of toDate, the year before and in all. Nothing
    ''' when the query fails.
    ''' </summary>
    Public Function getInfoDebtObject(ByVal Object_ID As Object, ByVal isCustomer As Boolean, ByVal toDate As Date) As DataTable
        Dim vDebt As String = "V_NumberOutcomeNew", vOther As String = "V_NumberIncomeNew"
        Dim sTrade As String = "Select m_ImportTotal as T, dt_ImportDate as D from Ls_Imports where s_Object_ID=@ID"
        If isCustomer Then
            vDebt = "V_NumberIncomeNew" : vOther = "V_NumberOutcomeNew"
            sTrade = "Select m_Ordertotal as T, dt_OrderDate as D from V_FullOrder where s_ObjectID=@ID"
        End If
        Dim sSQL As String = "Select TotalIncome=isnull(SUM(TotalNew),0)"
        sSQL &= ",TotalOutcome=isnull((Select SUM(TotalNew) from " & vOther & " where Object_ID=@ID),0)"
        sSQL &= ",[Over 1-30]=isnull(SUM(Case when Datediff(day, dayMonth,@d)>=i_DayNum+1 AND Datediff(day, dayMonth,@d)<=i_DayNum+30 then TotalNew else 0 END),0)"
        sSQL &= ",[Over 31-40]=isnull(SUM(Case when Datediff(day, dayMonth,@d)>=i_DayNum+31 AND Datediff(day, dayMonth,@d)<=i_DayNum+40 then TotalNew else 0 END),0)"
        sSQL &= ",[Over 31-60]=isnull(SUM(Case when Datediff(day, dayMonth,@d)>=i_DayNum+31 AND Datediff(day, dayMonth,@d)<=i_DayNum+60 then TotalNew else 0 END),0)"
        sSQL &= ",[Over 61-90]=isnull(SUM(Case when Datediff(day, dayMonth,@d)>=i_DayNum+61 AND Datediff(day, dayMonth,@d)<=i_DayNum+90 then TotalNew else 0 END),0)"
        sSQL &= ",[Over 90]=isnull(SUM(Case when Datediff(day, isnull(dayMonth,'1900-1-1'),@d)>i_DayNum+90 then TotalNew else 0 END),0)"
        sSQL &= ",[Trade Month]=isnull((Select SUM(Case when Datediff(M, t.D,@d)=0 then t.T else 0 END) from (" & sTrade & ") t),0)"
        sSQL &= ",[Trade Year]=isnull((Select SUM(Case when Datediff(YY, t.D,@d)=0 then t.T else 0 END) from (" & sTrade & ") t),0)"
        sSQL &= ",[Trade Last Year]=isnull((Select SUM(Case when Datediff(YY, t.D,@d)=1 then t.T else 0 END) from (" & sTrade & ") t),0)"
        sSQL &= ",[Trade All]=isnull((Select SUM(t.T) from (" & sTrade & ") t),0)"
        sSQL &= " from " & vDebt & " where Object_ID=@ID"
        Dim dt As DataTable = getTableSQL(sSQL, New SqlParameter("@ID", IsNull(Object_ID, "").ToString), New SqlParameter("@d", toDate))
        If dt Is Nothing OrElse dt.Rows.Count = 0 Then Return Nothing
        Return dt
    End Function

    ''' <summary>
    ''' Record counts of this store by kind (sFun, c), in the kinds and names head office reports
    ''' them, for CheckDataDiff. Nothing when a count fails.
    ''' </summary>
    Public ReadOnly Property getAllRecord() As DataSet
        Get
            Dim kinds As String(,) = {{"banhang", "V_FullOrder"}, {"xuatkhac", "Ls_Order_Other"}, {"nhapkhac", "Ls_Import_Other"},
                {"nhomkhachhang", "Ls_ObjectGroups"}, {"khachhang", "Ls_Objects"}, {"tiente", "Ls_Currency"}, {"taikhoan", "LS_Banks"},
                {"kyhanthanhtoan", "LS_PaymentTerm"}, {"phuongthucxuat", "Ls_PaymentOrder"}, {"phuongthucnhap", "LS_PaymentImport"},
                {"phuongthucthu", "LS_OtherIncome"}, {"phuongthucchi", "LS_OtherOutcome"}, {"quocgia", "LS_Nationalities"},
                {"tinhthanh", "LS_Provinces"}, {"quanhuyen", "LS_Districts"}, {"phieuthu", "Ls_Income"}, {"phieuchi", "Ls_Outcome"},
                {"nhaphangtra", "ls_ImportReturns"}, {"xuattrahang", "ls_OrderReturns"}, {"nganhhang", "LS_BranchProduct"},
                {"nhomhang", "LS_ProductGroups"}, {"hanghoa", "Ls_Products"}, {"nhanvien", "Ls_Employees"}, {"phieunhap", "ls_Imports"},
                {"baogia", "ls_Quote"}, {"dathangxuat", "ls_PurchaseOrders"}, {"dathangnhap", "ls_PurchaseImports"}, {"luanchuyentien", "Ls_TransCurr"}}
            Dim sSQL As String = ""
            For i As Integer = 0 To kinds.GetUpperBound(0)
                If sSQL <> "" Then sSQL &= " UNION ALL "
                sSQL &= "Select sFun='" & kinds(i, 0) & "', c=count(*) from [" & kinds(i, 1) & "]"
            Next
            Return getDatasetSQL(sSQL)
        End Get
    End Property
End Class
