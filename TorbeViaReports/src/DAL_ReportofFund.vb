' Builds cash, bank, income/outcome and employee-advance reports. Each report fills the scratch
' table rptFund with rows tagged by the caller's CPUID and then reads those rows back as a
' DataTable. Most reports first delete earlier rows for that CPUID and insert an opening-balance
' row, computed by a private helper as the sum of [331] minus [131] dated before the start date.
' They then add one row per movement, carrying a running balance in Instock and a sequence number
' in STT. The totalling and per-method reports instead use INSERT...SELECT and group in SQL. Two
' callers using the same CPUID write into, and clear, the same rows.
Imports System.Data.SqlClient
Imports System.Data
Imports TorbeVia.DAL

''' <summary>
''' Every report works through execSQL, getTableSQL, getDatasetSQL and getQueryDate called on Me. A
''' False from execSQL or a Nothing table usually makes the method return Nothing at once. Rows
''' already inserted for the CPUID stay in rptFund.
''' </summary>
Public Class DAL_ReportofFund
    Inherits DALSQL
    ''' <summary>
    ''' Hands the call to DAL_ReportOfStore, so this list is not read from rptFund.
    ''' </summary>
    Public Function getListReport() As DataTable
        Dim Dal As New DAL_ReportOfStore
        getListReport = Dal.getListReport()
    End Function
    ''' <summary>
    ''' Returns the cash opening balance for one currency and branch. It counts only rows with no
    ''' bank key and no payment-debt flag of 1, so bank movements are excluded. rptDetailFund uses
    ''' it as the first Instock value.
    ''' </summary>
    Private Function GetInStock(ByVal Curr_ID As String, ByVal day As Date _
            , ByVal maChiNhanh As Integer) As Double
        Dim SQL As String = ""
        ' The isnull around the sum gives 0 when no row matches, so a currency with no history
        ' opens at zero instead of null.
        SQL = "select isnull(sum([331]-[131]),0) as InStock from V_FundNew "
        ' The comparison is strictly less than the date text, which means midnight of that day.
        ' Movements dated on the start day itself are therefore left out of the opening balance
        ' and appear as period rows.
        SQL += " WHERE i_Currency=@Curr_ID AND i_PaymentDebt<>1 AND isnull(BankID_Key,'')='' and DayMonth<'" & Format(day, "yyyy-MM-dd") & "'"
        ' A branch of 0 means all branches: the clause is only added for a nonzero branch, so
        ' @MaChiNhanh is then present but unused.
        If maChiNhanh <> 0 Then SQL += " And MaChiNhanh=@MaChiNhanh"

        Dim ArrParam(2) As SqlParameter
        ArrParam(0) = New SqlParameter("@day", day)
        ArrParam(1) = New SqlParameter("@MaChiNhanh", maChiNhanh)
        ArrParam(2) = New SqlParameter("@Curr_ID", Curr_ID)
        Dim tbl As DataTable

        tbl = getTableSQL(SQL, ArrParam)

        ' A failed query gives 0. Otherwise the ungrouped aggregate always yields exactly one row,
        ' so Rows(0) exists.
        If tbl Is Nothing Then Return 0

        Return tbl.Rows(0).Item("InStock")
    End Function

    ''' <summary>
    ''' Writes a running cash ledger for one currency between fromDate and toDate. It writes an
    ''' opening row with STT 1, then one row per movement with STT 2, 3, and so on, each holding the
    ''' balance after that movement. With Rt True it clears the CPUID first and returns the ledger.
    ''' With Rt False it neither clears nor reads back, so rptTotalCurrency can stack several
    ''' currencies under one CPUID.
    ''' </summary>
    Public Function rptDetailFund(ByVal CPUID As String, _
                                ByVal Curr_ID As String, _
                            ByVal fromDate As Date, ByVal toDate As Date _
            , ByVal maChiNhanh As Integer, Optional ByVal Rt As Boolean = True) As DataTable
        ' Only the Rt True path clears old rows; with Rt False the caller must have cleared them
        ' already.
        If Rt = True Then
            If Me.execSQL("Delete from rptFund where [ID]=@ID", New SqlParameter("@ID", CPUID)) = False Then Return Nothing
        End If

        ' The currency code written into every row defaults to VND when the i_ID has no match in
        ' ls_currency or the lookup fails.
        Dim sCurrency As String = "VND"
        Dim tblCur As DataTable = Me.getTableSQL("Select IDKH_s from ls_currency where i_ID=@Curr_ID", New SqlParameter("@Curr_ID", Curr_ID))

        If tblCur IsNot Nothing AndAlso tblCur.Rows.Count > 0 Then
            sCurrency = tblCur.Rows(0).Item("IDKH_s").ToString
        End If

        ' The opening balance excludes fromDate itself, matching the period query below, which
        ' starts on fromDate.
        Dim InStock As Double = GetInStock(Curr_ID, fromDate, maChiNhanh)

        Dim SQL As String = ""
        ' The opening row has no date, number or amounts. It only carries the balance, the
        ' currency code and the label from ModLang.getMsgRpt, with empty object and method names.
        SQL = "Insert into rptFund([ID], [Note],[Instock], [STT], [s_ObjectName], [s_MethodName],s_Currency) values(@ID, @Note, @Instock, 1, '', '',@currName)"
        Dim ArrParam(3) As SqlParameter
        ArrParam(0) = New SqlParameter("@ID", CPUID)
        ArrParam(1) = New SqlParameter("@Note", ModLang.getMsgRpt("Đầu kỳ"))
        ArrParam(2) = New SqlParameter("@Instock", InStock)
        ArrParam(3) = New SqlParameter("@currName", sCurrency)
        If Me.execSQL(SQL, ArrParam) = False Then Return Nothing

        ' Period rows use the same cash filters as GetInStock, so the opening balance plus these
        ' movements cover every cash row up to toDate. Sorting by DayMonth ascending is what makes
        ' the running balance come out in date order.
        SQL = "Select v.* from V_FundNew v"
        SQL += " WHERE i_Currency=@Curr_ID AND v.i_PaymentDebt<>1 and isnull(v.BankID_Key,'')=''"
        SQL += " AND " & getQueryDate(fromDate, toDate, "v.DayMonth")
        If maChiNhanh <> 0 Then SQL += " And MaChiNhanh=@MaChiNhanh"
        SQL += " Order by DayMonth asc"

        Dim ArrParam1(4) As SqlParameter
        ArrParam1(0) = New SqlParameter("@ID", CPUID)
        ArrParam1(1) = New SqlParameter("@fromDate", fromDate)
        ArrParam1(2) = New SqlParameter("@toDate", toDate)
        ArrParam1(3) = New SqlParameter("@MaChiNhanh", maChiNhanh)
        ArrParam1(4) = New SqlParameter("@Curr_ID", Curr_ID)

        Dim tbl As DataTable = Me.getTableSQL(SQL, ArrParam1)

        If tbl Is Nothing Then Return Nothing

        Dim r As DataRow


        SQL = "Insert into [rptFund]([ID], [dayMonth], [NumberID], [Note], [Income], [Outcome], [Instock],[STT]"
        SQL += ",[s_ObjectName], [s_MethodName],[s_MethodID],[s_Currency],[i_Type],s_Payer)"
        SQL += " values(@ID, @dayMonth, @NumberID, @Note, @Income, @Outcome, @Instock, @STT"
        ' The currency code is written into the statement as text, with single quotes doubled, so
        ' every row of this currency carries the same s_Currency value.
        SQL += ",@s_ObjectName, @s_MethodName,@s_MethodID,N'" & sCurrency.Replace("'", "''") & "',@i_Type,@s_Payer)"

        Dim ArrParam2(13) As SqlParameter
        ' STT 1 is taken by the opening row, so movements start at 2.
        Dim stt As Integer = 2
        Dim sEmpName, sNameEnd, sPayerName As String
        Dim Income1, InComeMe, Outcome1 As Double
        Dim OutcomeNote, sObjectName, sNote As String
        Dim sMethodName, sMethodGroupName As String
        For Each r In tbl.Rows
            sEmpName = r.Item("EmpName").ToString
            sObjectName = r.Item("ObjectName").ToString
            sPayerName = r.Item("PayerName").ToString
            sNote = r.Item("Note").ToString
            sNameEnd = r.Item("Lydo").ToString
            sMethodName = r.Item("MethodName").ToString
            sMethodGroupName = r.Item("MethodGroupName").ToString

            ' The note starts with the reason text, then adds each non-empty part after " - ". It
            ' adds the object, employee and payer names in upper case, then the method name, or
            ' failing that the group name, then the free note. For reason "Fee", object "abc" and
            ' method "Cash", the note is "Fee - ABC - Cash". With an empty reason the note starts
            ' with "- ", because Trim removes only the outer spaces.
            OutcomeNote = sNameEnd
            If sObjectName <> "" Then
                OutcomeNote = OutcomeNote & " - " & sObjectName.ToUpper
            End If

            If sEmpName <> "" Then
                OutcomeNote = OutcomeNote & " - " & sEmpName.ToUpper
            End If
            If sPayerName <> "" Then
                OutcomeNote = OutcomeNote & " - " & sPayerName.ToUpper
            End If

            If sMethodName <> "" Then
                OutcomeNote = OutcomeNote & " - " & sMethodName
            ElseIf sMethodGroupName <> "" Then
                OutcomeNote = OutcomeNote & " - " & sMethodGroupName
            End If
            If sNote <> "" Then
                OutcomeNote = OutcomeNote & " - " & sNote
            End If
            Income1 = 0
            Outcome1 = 0

            ' Income comes from [331] and outcome from [131], and the balance moves by their
            ' difference. For example, an opening of 1000 followed by a row with 500 and 200
            ' stores Instock 1300 on that row.
            Income1 = r.Item("331")
            Outcome1 = r.Item("131")
            InComeMe = Income1 - Outcome1
            InStock = InStock + InComeMe
            ArrParam2(0) = New SqlParameter("@ID", CPUID)
            ArrParam2(1) = New SqlParameter("@dayMonth", r.Item("DayMonth"))
            ArrParam2(2) = New SqlParameter("@NumberID", r.Item("NumberID").ToString)
            ArrParam2(3) = New SqlParameter("@Note", OutcomeNote.Trim)
            ArrParam2(4) = New SqlParameter("@Income", Income1)
            ArrParam2(5) = New SqlParameter("@Outcome", Outcome1)
            ArrParam2(6) = New SqlParameter("@Instock", InStock)
            ArrParam2(7) = New SqlParameter("@STT", stt)
            ' The object name falls back to the employee name when the row has no object.
            If sObjectName = "" Then
                ArrParam2(8) = New SqlParameter("@s_ObjectName", sEmpName)
            Else
                ArrParam2(8) = New SqlParameter("@s_ObjectName", sObjectName)
            End If
            ArrParam2(9) = New SqlParameter("@s_MethodName", r.Item("MethodName").ToString)
            ArrParam2(10) = New SqlParameter("@s_MethodID", r.Item("Method").ToString)
            ArrParam2(11) = New SqlParameter("@s_Currency", r.Item("MethodGroup").ToString)

            ' The row type comes from TC, passed through IsNull with -1 as the fallback.
            ArrParam2(12) = New SqlParameter("@i_Type", IsNull(r.Item("TC"), -1))
            ArrParam2(13) = New SqlParameter("@s_Payer", sPayerName)
            If Me.execSQL(SQL, ArrParam2) = False Then Return Nothing
            stt += 1
        Next

        ' On the Rt False path the rows stay in rptFund and the caller reads them itself.
        If Rt = False Then Return Nothing

        ' Ordering by STT puts the opening row first and the movements in the order they were
        ' inserted.
        SQL = "Select * from rptFund where ID=@ID Order by STT asc"
        Return Me.getTableSQL(SQL, New SqlParameter("@ID", CPUID))
    End Function
    ''' <summary>
    ''' Returns every currency when sCur is empty, otherwise only the one whose i_ID equals sCur.
    ''' The parameter is always passed, even when the where clause is not added.
    ''' </summary>
    Private Function GetListCur(ByVal sCur As String) As DataTable
        Dim SQL As String = ""
        SQL = "Select * from ls_currency "
        If sCur <> "" Then SQL += " where i_ID=@s_currency "

        Return Me.getTableSQL(SQL, New SqlParameter("@s_currency", sCur))
    End Function
    ''' <summary>
    ''' Writes the cash ledgers of all currencies, or of one, under a single CPUID. It clears once,
    ''' runs rptDetailFund in append mode for each currency, then reads the combined rows.
    ''' </summary>
    Public Function rptTotalCurrency(ByVal CPUID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal Curr_ID As String, ByVal maChiNhanh As Integer) As DataTable
        ' Both tests compare with "-1"; that value is turned into an empty string so that
        ' GetListCur returns every currency.
        If Curr_ID = "-1" OrElse Curr_ID = "-1" Then Curr_ID = ""
        Dim SQL As String = ""
        ' The delete runs once here because the per-currency calls below do not clear anything.
        SQL = "Delete from rptFund where ID='" & CPUID.Replace("'", "''") & "'"
        If Me.execSQL(SQL) = False Then Return Nothing

        Dim tbl As DataTable
        tbl = GetListCur(Curr_ID)
        Dim r As DataRow
        Dim stt As Integer = 1
        For Each r In tbl.Rows
            Curr_ID = r.Item("i_ID").ToString
            ' The return value is discarded: with Rt False it is Nothing on every path. STT
            ' restarts at 1 for each currency, so the blocks are told apart only by s_Currency.
            rptDetailFund(CPUID, Curr_ID, fromDate, toDate, maChiNhanh, False)

        Next
        ' Sorting by s_Currency and then STT keeps each currency's opening row at the head of its
        ' own block.
        SQL = "Select * from rptFund where ID=N'" & CPUID.Replace("'", "''") & "' Order by s_Currency,STT asc"
        Return Me.getTableSQL(SQL)
    End Function
    ''' <summary>
    ''' Returns an all-currency cash opening balance from v_fund. Each row's amounts are multiplied
    ''' by its m_Exchange before summing, so the result is in one common unit. Here cash means no
    ''' s_Bank_ID, instead of no BankID_Key.
    ''' </summary>
    Private Function GetInStockOld(ByVal day As Date _
            , ByVal maChiNhanh As Integer) As Double
        Dim SQL As String = ""
        ' Both sides are converted row by row before summing; the isnull yields 0 when nothing
        ' matches.
        SQL = "select isnull(sum([331]*[m_Exchange])-sum([131]*[m_Exchange]),0) as InStock from v_fund "
        SQL += " WHERE i_PaymentDebt<>1 AND isnull(s_Bank_ID,'')='' and DayMonth<'" & Format(day, "yyyy-MM-dd") & "'"
        If maChiNhanh <> 0 Then SQL += " And MaChiNhanh=@MaChiNhanh"

        Dim ArrParam(1) As SqlParameter
        ArrParam(0) = New SqlParameter("@day", day)
        ArrParam(1) = New SqlParameter("@MaChiNhanh", maChiNhanh)
        Dim tbl As DataTable

        tbl = getTableSQL(SQL, ArrParam)

        If tbl Is Nothing Then Return 0

        Return tbl.Rows(0).Item("InStock")
    End Function

    ''' <summary>
    ''' Writes a single ledger that merges all currencies. Every amount is converted with its row's
    ''' m_Exchange and then divided by exchange2VND, so the ledger is expressed in the unit that
    ''' exchange2VND describes. exchange2VND must be nonzero.
    ''' </summary>
    Public Function rptDetailFundOld(ByVal CPUID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal exchange2VND As Double _
            , ByVal maChiNhanh As Integer) As DataTable
        Dim Dal As New TorbeVia.DAL.DALLS_Employees
        Dim InStock As Double = GetInStockOld(fromDate, maChiNhanh)
        ' The opening balance is divided once here. For example, 2,300,000 with exchange2VND
        ' 23,000 gives an opening Instock of 100.
        InStock = InStock / exchange2VND
        Dim SQL As String = ""
        ' The delete and the opening-row insert run as one batch through a single execSQL call.
        SQL = "Delete from rptFund where [ID]=@ID" & vbNewLine
        SQL += " Insert into rptFund([ID], [Note],[Instock], [STT], [s_ObjectName], [s_MethodName]) values(@ID, @Note, @Instock, 1, '', '')"
        Dim ArrParam(2) As SqlParameter
        ArrParam(0) = New SqlParameter("@ID", CPUID)
        ArrParam(1) = New SqlParameter("@Note", ModLang.getMsgRpt("Đầu kỳ"))
        ArrParam(2) = New SqlParameter("@Instock", InStock)
        If Me.execSQL(SQL, ArrParam) = False Then Return Nothing

        ' Ls_Employees is joined to supply NameEmp, the fallback name when a row has no
        ' ObjectName.
        SQL = "Select v.*,NameEmp=e.s_Name from V_Fund v"
        SQL += " Left JOIN Ls_Employees e ON v.s_Object_Key=e.s_ID"
        SQL += " WHERE v.i_PaymentDebt<>1 and isnull(v.s_Bank_ID,'')=''"
        SQL += " AND " & getQueryDate(fromDate, toDate, "v.DayMonth")
        If maChiNhanh <> 0 Then SQL += " And MaChiNhanh=@MaChiNhanh"
        SQL += " Order by DayMonth asc"
        Dim ArrParam1(3) As SqlParameter
        ArrParam1(0) = New SqlParameter("@ID", CPUID)
        ArrParam1(1) = New SqlParameter("@fromDate", fromDate)
        ArrParam1(2) = New SqlParameter("@toDate", toDate)
        ArrParam1(3) = New SqlParameter("@MaChiNhanh", maChiNhanh)

        Dim tbl As DataTable = Me.getTableSQL(SQL, ArrParam1)

        If tbl Is Nothing Then Return Nothing
        Dim r As DataRow


        Dim stt As Integer = 2
        Dim sEmpName As String
        Dim Income1, InComeMe, Outcome1 As Double
        Dim OutcomeNote, sObjectName As String
        For Each r In tbl.Rows
            sEmpName = r.Item("NameEmp").ToString
            sObjectName = r.Item("ObjectName").ToString
            ' Description02 and the object or employee name are joined with no separator between
            ' them.
            OutcomeNote = r.Item("Description02").ToString + IIf(sObjectName = "", sEmpName, sObjectName)

            Income1 = 0
            Outcome1 = 0

            ' Each amount is converted the same way as the opening balance. A row of 100 at
            ' m_Exchange 23,000 with exchange2VND 23,000 adds 100.
            Income1 = r.Item("331") * r.Item("m_Exchange") / exchange2VND
            Outcome1 = r.Item("131") * r.Item("m_Exchange") / exchange2VND
            InComeMe = Income1 - Outcome1
            InStock = InStock + InComeMe
            SQL = "Insert into [rptFund]([ID], [dayMonth], [NumberID], [Note], [Income], [Outcome], [Instock], "
            SQL += " [STT], [s_ObjectName], [s_MethodName],[s_MethodID],[s_Currency],[i_Type])"
            SQL += " values(@ID, @dayMonth, @NumberID, @Note, @Income, @Outcome, @Instock, @STT, @s_ObjectName, @s_MethodName,@s_MethodID,@s_Currency,@i_Type)"
            Dim ArrParam2(12) As SqlParameter
            ArrParam2(0) = New SqlParameter("@ID", CPUID)
            ArrParam2(1) = New SqlParameter("@dayMonth", r.Item("DayMonth"))
            ArrParam2(2) = New SqlParameter("@NumberID", r.Item("NumberID").ToString)
            ArrParam2(3) = New SqlParameter("@Note", OutcomeNote)
            ArrParam2(4) = New SqlParameter("@Income", Income1)
            ArrParam2(5) = New SqlParameter("@Outcome", Outcome1)
            ArrParam2(6) = New SqlParameter("@Instock", InStock)
            ArrParam2(7) = New SqlParameter("@STT", stt)
            If sObjectName = "" Then
                ArrParam2(8) = New SqlParameter("@s_ObjectName", sEmpName)
            Else
                ArrParam2(8) = New SqlParameter("@s_ObjectName", sObjectName)
            End If
            ArrParam2(9) = New SqlParameter("@s_MethodName", r.Item("MethodName").ToString)
            ArrParam2(10) = New SqlParameter("@s_MethodID", r.Item("Method").ToString)
            ArrParam2(11) = New SqlParameter("@s_Currency", r.Item("MethodGroup").ToString)

            ArrParam2(12) = New SqlParameter("@i_Type", IsNull(r.Item("TC"), -1))

            If Me.execSQL(SQL, ArrParam2) = False Then Return Nothing
            stt += 1

        Next
        SQL = "Select * from rptFund where ID=@ID Order by STT asc"
        Return Me.getTableSQL(SQL, New SqlParameter("@ID", CPUID))
    End Function
    ''' <summary>
    ''' Like GetListCur, but it filters by the currency code IDKH_s instead of i_ID; an empty sCur
    ''' returns all currencies.
    ''' </summary>
    Private Function GetListCurOld(ByVal sCur As String) As DataTable
        Dim SQL As String = ""
        SQL = " Select * from ls_currency "
        If sCur <> "" Then SQL += " where IDKH_s =@s_currency "
        Dim ArrParam(0) As SqlParameter
        ArrParam(0) = New SqlParameter("@s_currency", sCur)
        Return Me.getTableSQL(SQL, ArrParam)
    End Function
    ''' <summary>
    ''' Returns one opening-balance row per currency, keyed by s_currency. It covers cash rows dated
    ''' on days strictly before the given day, optionally for one currency and one branch.
    ''' </summary>
    Private Function GetInStock_GCC(ByVal day As Date, ByVal scur As String, ByVal maChiNhanh As Integer) As DataTable
        Dim SQL As String = ""
        SQL = " select isnull(sum([331]-[131]),0) as InStock,s_currency_ID as s_currency from V_Fund "
        ' datediff in days above zero means DayMonth falls on an earlier calendar day than @day,
        ' whatever the time of day.
        SQL += "  where isnull(BankID_Key,'')='' and i_PaymentDebt<>1  and datediff(day,DayMonth,@day)>0 "
        If scur <> "" Then SQL += " and s_currency_ID=@s_currency "
        If maChiNhanh <> 0 Then SQL += " And MaChiNhanh=@MaChiNhanh "
        ' Grouping gives one row per currency that has history; a currency with no earlier rows is
        ' simply absent.
        SQL += " group by s_currency_ID"
        Dim ArrParam(2) As SqlParameter
        ArrParam(0) = New SqlParameter("@day", day)
        ArrParam(1) = New SqlParameter("@s_currency", scur)
        ArrParam(2) = New SqlParameter("@MaChiNhanh", maChiNhanh)

        Return Me.getTableSQL(SQL, ArrParam)
    End Function
    ''' <summary>
    ''' Writes one cash ledger per currency code under the CPUID. Each ledger is an opening row
    ''' followed by that currency's movements in the period. All rows are tagged i_Type 8, and STT
    ''' runs on across currencies without restarting.
    ''' </summary>
    Public Function rptDetailFund_Currency(ByVal CPUID As String, ByVal fromDate As Date, ByVal toDate As Date _
            , ByVal scur As String, ByVal maChiNhanh As Integer) As DataTable
        Dim Dal As New TorbeVia.DAL.DALLS_Employees
        Dim tblLastMonth As DataTable = GetInStock_GCC(fromDate, scur, maChiNhanh), SQL As String = ""

        ' The delete runs once, before the loop, so every currency block is appended to a clean
        ' set.
        SQL = "Delete from rptFund where  ID='" & CPUID.Replace("'", "''") & "'"

        If Me.execSQL(SQL) = False Then Return Nothing

        Dim tbl As DataTable = GetListCurOld(scur)
        Dim r As DataRow
        Dim stt As Integer
        Dim rTemp() As DataRow
        Dim InStock As Double

        stt = 1
        For Each r In tbl.Rows
            InStock = 0
            ' The opening balance is looked up in memory by currency code, with quotes doubled for
            ' the filter expression. A currency missing from the grouped result opens at 0.
            rTemp = tblLastMonth.Select("s_currency='" & r.Item("IDKH_s").ToString.Replace("'", "''") & "'")
            If rTemp.Length > 0 Then InStock = rTemp(0).Item("Instock")
            Dim ArrParamBegin(7) As SqlParameter
            ArrParamBegin(0) = New SqlParameter("@ID", CPUID)
            ArrParamBegin(1) = New SqlParameter("@fromDate", fromDate)
            ArrParamBegin(2) = New SqlParameter("@toDate", toDate)
            ArrParamBegin(3) = New SqlParameter("@s_Currency", r.Item("IDKH_s"))
            ArrParamBegin(4) = New SqlParameter("@Instock", InStock)
            ArrParamBegin(5) = New SqlParameter("@STT", stt)
            ArrParamBegin(6) = New SqlParameter("@MaChiNhanh", maChiNhanh)
            ArrParamBegin(7) = New SqlParameter("@Note", ModLang.getMsgRpt("Đầu kỳ"))

            ' One batch inserts the opening row and then selects the movements. getTableSQL
            ' returns the result of that select, so the insert must stay first.
            SQL = "Insert into [rptFund]([ID], [Note], [s_Currency],[Instock], [STT], [i_Type])"
            SQL += " values(@ID, @Note, @s_Currency,@Instock, @STT, 8)"
            SQL += " Select * from V_Fund where isnull(BankID_Key,'')='' and i_PaymentDebt<>1 and  Datediff(day,DayMonth,@fromDate)<=0 "
            ' The two datediff tests keep rows from fromDate to toDate inclusive, compared by
            ' calendar day.
            SQL += " and Datediff(day,DayMonth,@toDate)>=0 and s_currency_ID=@s_Currency"
            If maChiNhanh <> 0 Then SQL += " And MaChiNhanh=@MaChiNhanh "
            ' Days counted from a fixed date sort by date while ignoring the time. i_Ordinal and
            ' i_IDSort then order the rows within a day.
            SQL += " Order by Datediff(day,'2009-1-1',DayMonth) asc,i_Ordinal asc,i_IDSort asc"

            Dim tbldetail As DataTable
            tbldetail = Me.getTableSQL(SQL, ArrParamBegin)
            ' STT continues from the previous currency. For example, a first currency with an
            ' opening row and two movements uses STT 1 to 3, and the next currency's opening row
            ' gets 4.
            stt += 1
            Dim tr As DataRow, sEmpName As String
            Dim Income1, Outcome1 As Double

            For Each tr In tbldetail.Rows
                ' The employee name is fetched through DALLS_Employees.GetName with one call per
                ' movement row; it is used only when ObjectName is empty.
                sEmpName = Dal.GetName(tr.Item("s_Object_Key"))

                Income1 = 0
                Outcome1 = 0

                Income1 = tr.Item("331")
                Outcome1 = tr.Item("131")

                InStock = InStock + (Income1 - Outcome1)
                SQL = "Insert into [rptFund]([ID], [dayMonth], [NumberID], [Note], [s_Currency], [m_Exchange],"
                SQL += " [Income], [Outcome], [Instock], [STT], [i_Type],[s_ObjectName]) "
                SQL += " values(@ID, @dayMonth, @NumberID, @Note, @s_Currency, @m_Exchange, "
                SQL += " @Income, @Outcome, @Instock, @STT, @i_Type, @s_ObjectName) "
                Dim ArrParam2(11) As SqlParameter
                ArrParam2(0) = New SqlParameter("@ID", CPUID)
                ArrParam2(1) = New SqlParameter("@dayMonth", tr.Item("DayMonth"))
                ArrParam2(2) = New SqlParameter("@NumberID", tr.Item("NumberID"))
                ' The note is Description02 followed directly by the object name, or by the
                ' employee name when ObjectName is null or empty.
                ArrParam2(3) = New SqlParameter("@Note", tr.Item("Description02") & IIf(IsNull(tr.Item("ObjectName"), "") = "", sEmpName, IsNull(tr.Item("ObjectName"), "")))
                ArrParam2(4) = New SqlParameter("@s_Currency", tr.Item("s_Currency_ID"))
                ArrParam2(5) = New SqlParameter("@m_Exchange", tr.Item("m_Exchange"))
                ArrParam2(6) = New SqlParameter("@Income", Income1)
                ArrParam2(7) = New SqlParameter("@Outcome", Outcome1)
                ArrParam2(8) = New SqlParameter("@Instock", InStock)
                ArrParam2(9) = New SqlParameter("@STT", stt)
                ' i_Type 8 marks the rows of this report; the final select reads back only those
                ' rows.
                ArrParam2(10) = New SqlParameter("@i_Type", 8)
                ArrParam2(11) = New SqlParameter("@s_ObjectName", tr.Item("ObjectName"))
                If Me.execSQL(SQL, ArrParam2) = False Then Return Nothing
                stt += 1
            Next
        Next
        SQL = "Select * from rptFund where ID=N'" & CPUID.Replace("'", "''") & "' and i_Type=8 Order by STT asc"
        Return Me.getTableSQL(SQL)
    End Function
    ''' <summary>
    ''' Lists or totals outgoing V_Fund rows (TC=1) that have a method or method group, between
    ''' fromDate and toDate inclusive. i_Type 0 returns each row by date, 1 returns totals per
    ''' method within group, and any other value returns totals per group.
    ''' </summary>
    Public Function rptDetailOtherOutcome(ByVal CPUID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal MethodID As String, ByVal MethodGroup As String, ByVal i_Type As Integer _
             , ByVal maChiNhanh As Integer) As DataTable
        Dim SQL As String = "", sWhere1 As String = "", sWhere2 As String = ""
        Dim ArrParam(5) As SqlParameter
        ArrParam(0) = New SqlParameter("@ID", CPUID)
        ArrParam(1) = New SqlParameter("@fromDate", fromDate)
        ArrParam(2) = New SqlParameter("@toDate", toDate)
        ArrParam(5) = New SqlParameter("@MaChiNhanh", maChiNhanh)

        ' "-1" means no method filter. Then no clause is added and the parameter slot is left
        ' Nothing.
        If MethodID <> "-1" Then
            ArrParam(3) = New SqlParameter("@i_Item_ID", MethodID)
            sWhere1 = " and v.Method=@i_Item_ID"
        Else
            ArrParam(3) = Nothing
        End If
        If MethodGroup <> "-1" Then
            ArrParam(4) = New SqlParameter("@i_Item_Group", MethodGroup)
            ' A row with a null group is compared by its own method, so a method chosen as a group
            ' still matches its ungrouped rows.
            sWhere2 = " and isnull(v.MethodGroup,v.Method)=@i_Item_Group"
        Else
            ArrParam(4) = Nothing
        End If
        SQL = "Delete from rptFund where [ID]=@ID"
        SQL += " Insert into [rptFund]([ID], [dayMonth], [NumberID], [Note], [Outcome],[s_Payer],[s_MethodID],[s_MethodName],[s_MethodGroupID],[s_MethodGroupName])"
        ' The payer column takes ObjectName and falls back to the employee's name from the join
        ' when ObjectName is empty.
        SQL += " select @ID,v.DayMonth,v.[NumberID],v.Description02,v.[131],case when isnull(ObjectName,'')='' then e.s_Name else ObjectName end, "
        SQL += " isnull(v.Method,''),isnull(v.MethodName,''),isnull(v.MethodGroup,''),isnull(v.MethodGroupName,'')"
        SQL += " from V_Fund v left join ls_Employees e on v.s_Object_Key=e.s_ID"
        SQL += " where v.TC=1 and (isnull(v.Method,'')<>'' or isnull(v.MethodGroup,'')<>'') and Datediff(day,v.DayMonth,@fromDate)<=0 and Datediff(day,v.DayMonth,@toDate)>=0 "
        If maChiNhanh <> 0 Then SQL += " And v.MaChiNhanh=@MaChiNhanh"
        SQL += sWhere1
        SQL += sWhere2
        ' For example, two rows of method M1 in group G, with outcomes 100 and 50, total 150 under
        ' M1 with i_Type 1. They give one row G of 150 with any other nonzero value.
        If i_Type = 0 Then
            SQL += " Select * from rptFund where [ID]=@ID Order by DayMonth asc"
        Else
            SQL += " Select [ID],sum([Outcome]) as Outcome, "
            If i_Type = 1 Then SQL += " [s_MethodID],[s_MethodName],"
            SQL += " [s_MethodGroupID],[s_MethodGroupName] from rptFund where [ID]=@ID "
            If i_Type = 1 Then
                SQL += " Group by [ID],[s_MethodID],[s_MethodName],[s_MethodGroupID],[s_MethodGroupName] Order by s_MethodGroupName,s_MethodName asc"
            Else
                SQL += " Group by [ID],[s_MethodGroupID],[s_MethodGroupName] Order by s_MethodGroupName asc"
            End If

        End If
        Return Me.getTableSQL(SQL, ArrParam)
    End Function
    ''' <summary>
    ''' Lists ls_outcome rows that have an item or group, between the dates inclusive, optionally
    ''' for one item and one group. It reads the source table directly instead of V_Fund.
    ''' </summary>
    Public Function rptDetailOtherOutcome_priviRio(ByVal CPUID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal MethodID As String, ByVal MethodGroup As String) As DataTable
        Dim SQL As String = "", sWhere1 As String = " ", sWhere2 As String = " "
        Dim ArrParam(4) As SqlParameter
        ArrParam(0) = New SqlParameter("@ID", CPUID)
        ArrParam(1) = New SqlParameter("@fromDate", fromDate)
        ArrParam(2) = New SqlParameter("@toDate", toDate)
        If MethodID <> "-1" Then
            ArrParam(3) = New SqlParameter("@i_Item_ID", MethodID)
            sWhere1 = " and i.i_Item_ID=@i_Item_ID"
        Else
            ArrParam(3) = Nothing
        End If
        If MethodGroup <> "-1" Then
            ArrParam(4) = New SqlParameter("@i_Item_Group", MethodGroup)
            sWhere2 = " and isnull(i.i_GroupItem_ID,i.i_Item_ID)=@i_Item_Group"
        Else
            ArrParam(4) = Nothing
        End If

        SQL = "Delete from rptFund where [ID]=@ID"
        SQL += " Insert into [rptFund]([ID], [dayMonth], [NumberID], [Note], [Outcome],[s_Payer],[s_MethodID],[s_MethodName],[s_ObjectName])"
        ' The group id is parked in s_ObjectName so that the final select can join LS_OtherOutcome
        ' on it again and return the group's name as MethodGroup.
        SQL += " select  @ID,dt_daymonth,s_NumberID,i.s_Note,m_Total,s_Payer,i_Item_ID,isnull(o.s_Name,'')as MethodName,i_GroupItem_ID from ls_outcome i "
        SQL += " left outer join LS_OtherOutcome o on i.i_Item_ID=o.s_ID"
        SQL += " left outer join LS_OtherOutcome oo on i.i_GroupItem_ID=oo.s_ID "
        SQL += " where (isnull(i.i_Item_ID,'')<>'' or isnull(i.i_GroupItem_ID,'')<>'') and Datediff(day,dt_DayMonth,@fromDate)<=0 and Datediff(day,dt_DayMonth,@toDate)>=0 "
        SQL += sWhere2
        SQL += sWhere1
        ' The select that follows the insert in the same batch is what getTableSQL returns, with
        ' rows ordered by day.
        SQL += " Select [dayMonth], [NumberID], [Note], [Outcome],[s_Payer],[s_MethodID],[s_MethodName],o.s_Name as MethodGroup from rptFund r left join LS_OtherOutcome o on r.s_ObjectName=o.s_ID where [ID]=@ID Order by DayMonth asc"
        Return Me.getTableSQL(SQL, ArrParam)
    End Function


    ''' <summary>
    ''' Mirrors the outcome version for ls_income, joining LS_Otherincome on i_ID instead of s_ID.
    ''' The group id again travels through s_ObjectName to become MethodGroup.
    ''' </summary>
    Public Function rptDetailOtherIncome_priviRio(ByVal CPUID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal MethodID As String, ByVal MethodGroup As String) As DataTable
        Dim SQL As String = "", sWhere1 As String = " ", sWhere2 As String = " "
        Dim ArrParam(4) As SqlParameter
        ArrParam(0) = New SqlParameter("@ID", CPUID)
        ArrParam(1) = New SqlParameter("@fromDate", fromDate)
        ArrParam(2) = New SqlParameter("@toDate", toDate)
        If MethodID <> "-1" Then
            ArrParam(3) = New SqlParameter("@i_Item_ID", MethodID)
            sWhere1 = " and i_Item_ID=@i_Item_ID"
        Else
            ArrParam(3) = Nothing
        End If
        If MethodGroup <> "-1" Then
            ArrParam(4) = New SqlParameter("@i_Item_Group", MethodGroup)
            sWhere2 = " and isnull(i.i_GroupItem_ID,i.i_Item_ID)=@i_Item_Group"
        Else
            ArrParam(4) = Nothing
        End If
        SQL = "Delete from rptFund where [ID]=@ID"
        SQL += " Insert into [rptFund]([ID], [dayMonth], [NumberID], [Note], [income],[s_Payer],[s_MethodID],[s_MethodName],[s_ObjectName])"
        SQL += " select  @ID,dt_daymonth,s_NumberID,i.s_Note,m_Total,s_Payer,i_Item_ID,isnull(o.s_Name,'') as MethodName,i_GroupItem_ID from ls_income i "
        SQL += " left outer join LS_Otherincome o on i.i_Item_ID=o.i_ID"
        SQL += " left outer join LS_Otherincome oo on i.i_GroupItem_ID=oo.i_ID"
        SQL += " where (isnull(i.i_Item_ID,'')<>'' or isnull(i.i_GroupItem_ID,'')<>'') and Datediff(day,dt_DayMonth,@fromDate)<=0 and Datediff(day,dt_DayMonth,@toDate)>=0 "
        SQL += sWhere2
        SQL += sWhere1
        SQL += " Select [dayMonth], [NumberID], [Note], [income],[s_Payer],[s_MethodID],[s_MethodName],o.s_Name as MethodGroup from rptFund r left join LS_Otherincome o on r.s_ObjectName=o.i_ID where [ID]=@ID Order by DayMonth asc"
        Return Me.getTableSQL(SQL, ArrParam)
    End Function

    ''' <summary>
    ''' Mirrors rptDetailOtherOutcome for incoming V_Fund rows (TC=0). The amount goes into Income
    ''' from [331], and it supports the same i_Type detail and grouped modes.
    ''' </summary>
    Public Function rptDetailOtherIncome(ByVal CPUID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal MethodID As String, ByVal MethodGroup As String, ByVal i_Type As Integer _
            , ByVal maChiNhanh As Integer) As DataTable
        Dim SQL As String = "", sWhere1 As String = "", sWhere2 As String = " "
        Dim ArrParam(5) As SqlParameter
        ArrParam(0) = New SqlParameter("@ID", CPUID)
        ArrParam(1) = New SqlParameter("@fromDate", fromDate)
        ArrParam(2) = New SqlParameter("@toDate", toDate)
        ArrParam(5) = New SqlParameter("@MaChiNhanh", maChiNhanh)

        If MethodID <> "-1" Then
            ArrParam(3) = New SqlParameter("@i_Item_ID", MethodID)
            sWhere1 = " and v.Method=@i_Item_ID"
        Else
            ArrParam(3) = Nothing
        End If
        If MethodGroup <> "-1" Then
            ArrParam(4) = New SqlParameter("@i_Item_Group", MethodGroup)
            sWhere2 = " and isnull(v.MethodGroup,v.Method)=@i_Item_Group"
        Else
            ArrParam(4) = Nothing
        End If
        SQL = "Delete from rptFund where  [ID]=@ID"
        SQL += " Insert into [rptFund]([ID], [dayMonth], [NumberID], [Note], [Income],[s_Payer],[s_MethodID],[s_MethodName],[s_MethodGroupID],[s_MethodGroupName])"
        SQL += " select @ID,v.DayMonth,v.[NumberID],v.Description02,v.[331],case when isnull(ObjectName,'')='' then e.s_Name else ObjectName end, "
        SQL += " isnull(v.Method,''),isnull(v.MethodName,''),isnull(v.MethodGroup,''),isnull(v.MethodGroupName,'')"
        SQL += " from V_Fund v left join ls_Employees e on v.s_Object_Key=e.s_ID"
        SQL += " where v.TC=0 and (isnull(v.Method,'')<>'' or isnull(v.MethodGroup,'')<>'') and Datediff(day,v.DayMonth,@fromDate)<=0 and Datediff(day,v.DayMonth,@toDate)>=0 "
        If maChiNhanh <> 0 Then SQL += " And v.MaChiNhanh=@MaChiNhanh "
        SQL += sWhere1
        SQL += sWhere2
        If i_Type = 0 Then
            SQL += " Select * from rptFund where [ID]=@ID Order by DayMonth asc"
        Else
            SQL += " Select [ID],sum([Income]) as Income, "
            If i_Type = 1 Then SQL += " [s_MethodID],[s_MethodName],"
            SQL += " [s_MethodGroupID],[s_MethodGroupName] from rptFund where [ID]=@ID "
            If i_Type = 1 Then
                SQL += " Group by [ID],[s_MethodID],[s_MethodName],[s_MethodGroupID],[s_MethodGroupName] Order by s_MethodGroupName,s_MethodName asc"
            Else
                SQL += " Group by [ID],[s_MethodGroupID],[s_MethodGroupName] Order by s_MethodGroupName asc"
            End If

        End If
        Return Me.getTableSQL(SQL, ArrParam)
    End Function

    ''' <summary>
    ''' Lists receipts from ls_income with i_PaymentReason 0 and no payment-debt flag of 1, in the
    ''' period and branch. The object's name goes into s_ObjectName.
    ''' </summary>
    Public Function rptListIncome(ByVal CPUID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String _
            , ByVal maChiNhanh As Integer) As DataTable
        Dim SQL As String = ""

        Dim ArrParam(4) As SqlParameter
        ArrParam(0) = New SqlParameter("@ID", CPUID)
        ArrParam(1) = New SqlParameter("@fromDate", fromDate)
        ArrParam(2) = New SqlParameter("@toDate", toDate)
        ArrParam(3) = New SqlParameter("@MaChiNhanh", maChiNhanh)
        ArrParam(4) = New SqlParameter("@uid", uid)
        SQL = "Delete from rptFund where  [ID]=@ID"

        SQL += " Insert into [rptFund]([ID], [dayMonth], [NumberID], [Note], [Income],[s_ObjectName],[Outcome])"
        ' The discount is stored in the Outcome column, so each row carries both the total and its
        ' discount.
        SQL += " select  @ID,i.dt_DayMonth,i.s_NumberID,i.s_Note,i.m_Total,o.s_Name,i.m_Discount"
        SQL += " FROM ls_income i"
        SQL += " left join ls_Objects o on i.s_Object_ID=o.s_ID"
        SQL += " WHERE i.i_PaymentReason=0 AND i.i_PaymentDebt<>1"
        SQL += " and " & getQueryDate(fromDate, toDate, "i.dt_DayMonth")
        If maChiNhanh <> 0 Then SQL += " And i.MaChiNhanh=@MaChiNhanh "
        ' Any user other than admin, compared without case, is limited to the object groups whose
        ' list DanhsachPhanquyenNhomKH returns for the uid. Rows without a matching object then
        ' drop out, because an IN test on null is never true.
        If uid.ToLower <> "admin" Then
            SQL += " and o.s_ObjectGroup_ID in " + Me.DanhsachPhanquyenNhomKH(uid)
        End If
        SQL += " order by dt_daymonth asc "

        ' The final select, not the order by on the insert, sets the order of the returned rows.
        SQL += " Select * from rptFund where  [ID]=@ID Order by DayMonth asc "
        Return Me.getTableSQL(SQL, ArrParam)
    End Function

    ''' <summary>
    ''' Same as rptListIncome but reads payments from ls_outcome, storing m_Total as Outcome and no
    ''' discount.
    ''' </summary>
    Public Function rptListOutcome(ByVal CPUID As String, ByVal fromDate As Date, ByVal toDate As Date _
             , ByVal uid As String, ByVal maChiNhanh As Integer) As DataTable
        Dim SQL As String = ""
        Dim ArrParam(4) As SqlParameter
        ArrParam(0) = New SqlParameter("@ID", CPUID)
        ArrParam(1) = New SqlParameter("@fromDate", fromDate)
        ArrParam(2) = New SqlParameter("@toDate", toDate)
        ArrParam(3) = New SqlParameter("@MaChiNhanh", maChiNhanh)
        ArrParam(4) = New SqlParameter("@uid", uid)
        SQL = "Delete from rptFund where  [ID]=@ID"

        SQL += " Insert into [rptFund]([ID], [dayMonth], [NumberID], [Note], [Outcome],[s_ObjectName])"
        SQL += " select  @ID,i.dt_DayMonth,i.s_NumberID,i.s_Note,i.m_Total,o.s_Name"
        SQL += " from ls_outcome i"
        SQL += " left join ls_Objects o on i.s_Object_ID=o.s_ID"
        SQL += " WHERE i.i_PaymentReason=0 AND i.i_PaymentDebt<>1"
        SQL += " and " & getQueryDate(fromDate, toDate, "i.dt_DayMonth")
        If maChiNhanh <> 0 Then SQL += " And i.MaChiNhanh=@MaChiNhanh"
        If uid.ToLower <> "admin" Then SQL += " and o.s_ObjectGroup_ID in " + Me.DanhsachPhanquyenNhomKH(uid)

        SQL += " order by dt_daymonth asc,i_IDSort asc "

        SQL += " Select * from rptFund where [ID]=@ID Order by DayMonth asc "
        Return Me.getTableSQL(SQL, ArrParam)
    End Function

    ''' <summary>
    ''' Lists payments whose s_PaymentReason equals the fixed text in the where clause, in the
    ''' period, branch and object-group permissions of the user. Each row carries the item or group
    ''' that classifies it.
    ''' </summary>
    Public Function rptListOutcomeCommission(ByVal CPUID As String, ByVal fromDate As Date, ByVal toDate As Date _
            , ByVal PaymentID As String, ByVal uid As String, ByVal maChiNhanh As Integer) As DataTable

        Dim SQL As String = ""
        Dim ArrParam(5) As SqlParameter
        ArrParam(0) = New SqlParameter("@ID", CPUID)
        ArrParam(1) = New SqlParameter("@fromDate", fromDate)
        ArrParam(2) = New SqlParameter("@toDate", toDate)
        ArrParam(3) = New SqlParameter("@PaymentID", PaymentID)
        ArrParam(4) = New SqlParameter("@MaChiNhanh", maChiNhanh)
        ArrParam(5) = New SqlParameter("@uid", uid)
        SQL = "Delete from rptFund where  [ID]=@ID"

        SQL += " Insert into [rptFund]([ID], [dayMonth], [NumberID], [Note], [Outcome],[s_ObjectName],[s_MethodID],[s_MethodName])"
        SQL += " SELECT @ID,i.dt_DayMonth,i.s_NumberID,i.s_Note,i.m_Total,o.s_Name as ObjectName,"
        ' s_MethodID receives the item id when it is non-empty and otherwise the group id.
        SQL += " i_Item_ID=(case when isnull(i.i_Item_ID,'')<>'' then i.i_Item_ID else i.i_GroupItem_ID end),"
        ' The method name likewise prefers the item's name and falls back to the group's name from
        ' the second join.
        SQL += " MethodName =(case when isnull(p.s_Name,'')<>'' then p.s_Name else p1.s_Name end)"
        SQL += " FROM ls_outcome i "
        SQL += " left outer join ls_Objects o  on i.s_Object_ID=o.s_ID  "
        SQL += " left outer join LS_OtherOutcome p on isnull(i.i_Item_ID,'')=isnull(p.s_ID,'') "
        SQL += " left outer join LS_OtherOutcome p1 on isnull(i.i_GroupItem_ID,'')=isnull(p1.s_ID,'') "
        SQL += " WHERE i.s_PaymentReason=N'Chi khác' and Datediff(day,dt_DayMonth,@fromDate)<=0 and Datediff(day,dt_DayMonth,@toDate)>=0 "
        ' A row is kept when its item or its group equals a non-empty @PaymentID, or when both are
        ' empty. A row with item 'A' and group 'G' is kept for either 'A' or 'G'. A row with only
        ' group 'G' is kept for 'G'.
        SQL += " and ((@PaymentID<>'' and (isnull(i.i_Item_ID,'')=@PaymentID or isnull(i.i_GroupItem_ID,'')=@PaymentID))"
        SQL += " or (isnull(i.i_Item_ID,'')='' and isnull(i.i_GroupItem_ID,'')=''))"

        ' The branch and permission filters follow the same rules as rptListIncome.
        If maChiNhanh <> 0 Then SQL += " And i.MaChiNhanh=@MaChiNhanh "
        If uid.ToLower <> "admin" Then
            SQL += " and o.s_ObjectGroup_ID in " + Me.DanhsachPhanquyenNhomKH(uid)
        End If

        SQL += " order by dt_daymonth asc  "

        SQL += " Select * from rptFund where [ID]=@ID Order by DayMonth asc"
        Return Me.getTableSQL(SQL, ArrParam)
    End Function

#Region "ngân hàng"

    ''' <summary>
    ''' Returns a bank account's balance before the given day. It sums rows where either s_Bank_ID
    ''' or BankID_Key equals the id, with no payment-debt filter, and a failed query gives 0.
    ''' </summary>
    Private Function GetValueOfBank(ByVal sBankID As String, ByVal day As Date, ByVal maChiNhanh As Integer) As Double
        Dim SQL As String = ""
        SQL = "select isnull(sum([331])-sum([131]),0) as InStock from V_Fund where (s_Bank_ID=@sBankID or BankID_Key=@sBankID)"
        SQL += " AND DayMonth<'" & Format(day, "yyyy-MM-dd") & "'"
        If maChiNhanh <> 0 Then SQL += " And MaChiNhanh=@MaChiNhanh "

        Dim ArrParam(2) As SqlParameter
        ArrParam(0) = New SqlParameter("@sBankID", sBankID)
        ArrParam(1) = New SqlParameter("@day", day)
        ArrParam(2) = New SqlParameter("@MaChiNhanh", maChiNhanh)

        Dim tbl As DataTable
        tbl = getTableSQL(SQL, ArrParam)
        If tbl Is Nothing Then Return 0
        Return tbl.Rows(0).Item("InStock")
    End Function
    ''' <summary>
    ''' Gives the same sum as GetValueOfBank, but compares by calendar day through datediff instead
    ''' of against the date text.
    ''' </summary>
    Private Function GetBeginOfBank(ByVal sBankID As String, ByVal day As Date, ByVal maChiNhanh As Integer) As Double
        Dim SQL As String = ""
        SQL = "select isnull(sum([331])-sum([131]),0) as InStock from V_Fund where (s_Bank_ID=@sBankID or BankID_Key=@sBankID) and datediff(day,DayMonth,@day)>0"
        If maChiNhanh <> 0 Then SQL += " And MaChiNhanh=@MaChiNhanh "

        Dim ArrParam(2) As SqlParameter
        ArrParam(0) = New SqlParameter("@sBankID", sBankID)
        ArrParam(1) = New SqlParameter("@day", day)
        ArrParam(2) = New SqlParameter("@MaChiNhanh", maChiNhanh)

        Dim tbl As DataTable
        tbl = getTableSQL(SQL, ArrParam)
        If tbl Is Nothing Then Return 0
        Return tbl.Rows(0).Item("InStock")
    End Function

    ''' <summary>
    ''' Writes a bank account ledger: an opening row, then one row per movement with a running
    ''' balance, the bank name and the object name.
    ''' </summary>
    Public Function rptDetailBank(ByVal CPUID As String, ByVal fromDate As Date, ByVal toDate As Date _
            , ByVal sBankID As String, ByVal maChiNhanh As Integer) As DataTable
        Dim InStock As Double = GetValueOfBank(sBankID, fromDate, maChiNhanh)
        Dim SQL As String = ""
        SQL = "Delete from rptFund where [ID]=@ID "
        SQL += " Insert into rptFund([ID], [Note],[Instock], [STT]) values(@ID,@Note,@Instock,1)"
        ' One batch clears the CPUID, inserts the opening row and selects the movements. The
        ' select result is what getTableSQL returns.
        SQL += " Select isnull(ls.s_Name,v.ObjectName) as ObjName, v.*"
        SQL += " from V_Fund v"
        SQL += " left join ls_objects ls on v.s_Object_key=ls.s_ID"
        ' ObjName prefers the name from ls_objects and falls back to the row's own ObjectName.
        SQL += " WHERE  (s_Bank_ID=@sBankID or BankID_Key=@sBankID) and " & getQueryDate(fromDate, toDate, "DayMonth")
        If maChiNhanh <> 0 Then SQL += " And v.MaChiNhanh=@MaChiNhanh "
        SQL += " Order by DayMonth asc"

        Dim ArrParam1(6) As SqlParameter
        ArrParam1(0) = New SqlParameter("@ID", CPUID)
        ArrParam1(1) = New SqlParameter("@fromDate", fromDate)
        ArrParam1(2) = New SqlParameter("@toDate", toDate)
        ArrParam1(3) = New SqlParameter("@sBankID", sBankID)
        ArrParam1(4) = New SqlParameter("@MaChiNhanh", maChiNhanh)
        ArrParam1(5) = New SqlParameter("@Note", ModLang.getMsgRpt("Đầu kỳ"))
        ArrParam1(6) = New SqlParameter("@Instock", InStock)

        Dim tblTotal As DataTable = Me.getTableSQL(SQL, ArrParam1)
        Dim stt As Integer = 2
        Dim r As DataRow
        ' When the batch returns nothing, no movement rows are added, and the final select returns
        ' whatever rows exist for the CPUID.
        If Not IsNothing(tblTotal) Then


            For Each r In tblTotal.Rows
                ' The balance moves by [331] minus [131]. For example, an opening of 500 followed
                ' by 200 in and 50 out gives 650.
                InStock = InStock + (r.Item("331") - r.Item("131"))

                SQL = "Insert into [rptFund]([ID], [dayMonth], [NumberID], [Note], [Income], [Outcome], [Instock], [STT],[sBankName],[s_ObjectName])"
                SQL += " values(@ID, @dayMonth, @NumberID, @Note, @Income, @Outcome, @Instock, @STT,@sBankName,@s_ObjectName)"
                Dim ArrParam2(9) As SqlParameter
                ArrParam2(0) = New SqlParameter("@ID", CPUID)
                ArrParam2(1) = New SqlParameter("@dayMonth", r.Item("DayMonth"))
                ArrParam2(2) = New SqlParameter("@NumberID", r.Item("NumberID").ToString)
                ArrParam2(3) = New SqlParameter("@Note", r.Item("Description").ToString)
                ArrParam2(4) = New SqlParameter("@Income", r.Item("331"))
                ArrParam2(5) = New SqlParameter("@Outcome", r.Item("131"))
                ArrParam2(6) = New SqlParameter("@Instock", InStock)
                ArrParam2(7) = New SqlParameter("@STT", stt)
                ArrParam2(8) = New SqlParameter("@sBankName", r.Item("s_Bank_Name").ToString)
                ArrParam2(9) = New SqlParameter("@s_ObjectName", r.Item("ObjName").ToString)
                If Me.execSQL(SQL, ArrParam2) = False Then Return Nothing
                stt += 1
            Next
        End If
        SQL = "Select * from rptFund where [ID]=@ID  Order by STT asc"
        Return Me.getTableSQL(SQL, New SqlParameter("@ID", CPUID))
    End Function

    ''' <summary>
    ''' Writes one summary row per bank in ls_Banks, or for one bank when sBankID is non-empty. Each
    ''' row holds an opening balance before fromDate and the period's income and outcome. Banks with
    ''' no activity still appear, with zeros, because every join is a left join.
    ''' </summary>
    Public Function rptTotallBank(ByVal CPUID As String, ByVal fromDate As Date, ByVal toDate As Date _
            , ByVal sBankID As String, ByVal maChiNhanh As Integer) As DataTable
        Dim SQL As String = ""
        SQL = "Delete from rptFund where [ID]=@ID "

        ' rptFund columns are reused: NumberID holds the bank's s_ID, s_MethodName its s_Bank_ID,
        ' sBankName its name, s_Currency its i_Currency, and s_MethodID the currency code.
        SQL += " Insert into [rptFund]([ID],[NumberID],[s_MethodName],[sBankName],[s_Currency],s_MethodID, [m_Exchange],Instock,[Income], [Outcome])"
        SQL += " select @ID,b.s_ID,b.s_Bank_ID,b.s_Name,b.i_Currency,cus.IDKH_s,cus.m_Exchange,isnull(dk.tt,0),isnull(kq.Income,0),isnull(kq.OutCome,0)"
        SQL += " from ls_Banks b"
        SQL += " LEFT JOIN LS_Currency cus ON b.i_Currency=cus.i_ID"
        SQL += " LEFT JOIN ("
        ' The dk subquery sums [331] minus [131] per bank key for rows dated before fromDate; it
        ' becomes Instock.
        SQL += " select BankID_Key,tt=sum([331]-[131])"
        SQL += " from V_Fund "
        SQL += " where DayMonth<'" & Format(fromDate, "yyyy-MM-dd") & "'"
        SQL += " AND isnull(BankID_Key,'')<>''"
        If sBankID <> "" Then
            SQL += " and isnull(BankID_Key,'')=@sBankID"
        End If
        ' The branch number is written into the text as a number, not passed as a parameter.
        If maChiNhanh <> 0 Then SQL += " AND maChiNhanh=" & maChiNhanh.ToString
        SQL += " Group by BankID_Key"
        SQL += ") as dk ON b.s_ID=dk.BankID_Key"
        SQL += " LEFT JOIN ("
        ' The kq subquery totals the period's [331] as Income and [131] as Outcome per bank key.
        SQL += " select BankID_Key,OutCome=sum([131]),Income=sum([331])"
        SQL += " from V_Fund "
        SQL += " where " & getQueryDate(fromDate, toDate, "DayMonth")
        SQL += " AND isnull(BankID_Key,'')<>''"
        If sBankID <> "" Then
            SQL += " and isnull(BankID_Key,'')=@sBankID"
        End If
        If maChiNhanh <> 0 Then SQL += " AND maChiNhanh=" & maChiNhanh.ToString
        SQL += " Group by BankID_Key"
        SQL += ") as kq ON b.s_ID=kq.BankID_Key"
        ' "1=1" lets the optional bank filter start with "and".
        SQL += " Where 1=1"
        If sBankID <> "" Then
            SQL += " and b.s_ID=@sBankID"
        End If
        SQL += " order by b.s_Name asc"

        Dim ArrParam1(1) As SqlParameter
        ArrParam1(0) = New SqlParameter("@sBankID", sBankID)
        ArrParam1(1) = New SqlParameter("@ID", CPUID)
        If Me.execSQL(SQL, ArrParam1) = False Then Return Nothing


        ' ton is the closing balance. For example, Instock 1000, Income 300 and Outcome 200 give
        ' 1100.
        SQL = "Select *,ton=instock+Income-Outcome from rptFund where [ID]=@ID  Order by sBankName asc"
        Return Me.getTableSQL(SQL, New SqlParameter("@ID", CPUID))
    End Function
    ''' <summary>
    ''' Writes a ledger of currency-transfer movements for one bank. It takes incomes and outcomes
    ''' whose item equals the transfer items set in tblconfig, each linked to its Ls_TransCurr
    ''' record for number and note.
    ''' </summary>
    Public Function rptRotationBank(ByVal CPUID As String, ByVal fromDate As Date, ByVal toDate As Date _
            , ByVal sBankID As String, ByVal Number_ID As String, ByVal maChiNhanh As Integer) As DataTable
        ' The opening balance is taken for Number_ID, while the movements below are filtered by
        ' sBankID.
        Dim InStock As Double = GetValueOfBank(Number_ID, fromDate, maChiNhanh)
        Dim SQL As String = ""
        SQL = "Delete from rptFund where [ID]=@ID "
        SQL += " Insert into rptFund([ID], [Note],[Instock], [STT]) values(@ID,@Note,@Instock,1)"
        ' The income branch puts the amount in income and '' in outcome, and the outcome branch
        ' does the reverse. In the union the '' placeholders take the money type of the other
        ' branch, so they read as zero.
        SQL += " select ls.dt_DayMonth,t.s_NumberID,t.s_Note,ls.m_Total as income,''as outcome,b.s_Name from ls_income ls, tblconfig tb,Ls_TransCurr t,LS_Banks b"
        SQL += " WHERE ls.i_Item_ID=tb.s_TransCurrInc and ls.s_TransCurr=t.s_ID and ls.s_Bank_ID=b.s_ID and ls.s_Bank_ID=@sBankID and Datediff(day,ls.dt_DayMonth,@fromDate)<=0 and Datediff(day,ls.dt_DayMonth,@toDate)>=0 "
        If maChiNhanh <> 0 Then SQL += " And ls.MaChiNhanh=@MaChiNhanh "
        SQL += " UNION ALL"
        SQL += " select ls.dt_DayMonth,t.s_NumberID,t.s_Note,''as income,ls.m_Total as outcome,b.s_Name from ls_outcome ls, tblconfig tb ,Ls_TransCurr t,LS_Banks b"
        SQL += " WHERE ls.i_Item_ID=tb.s_TransCurrOut and ls.s_TransCurr=t.s_ID and ls.s_Bank_ID=b.s_ID and ls.s_Bank_ID=@sBankID and Datediff(day,ls.dt_DayMonth,@fromDate)<=0 and Datediff(day,ls.dt_DayMonth,@toDate)>=0 "
        If maChiNhanh <> 0 Then SQL += " And ls.MaChiNhanh=@MaChiNhanh "
        ' Sorting by date and then transfer number gives the order in which the running balance is
        ' built.
        SQL += " order by ls.dt_DayMonth asc, t.s_NumberID asc"

        Dim ArrParam1(6) As SqlParameter
        ArrParam1(0) = New SqlParameter("@ID", CPUID)
        ArrParam1(1) = New SqlParameter("@fromDate", fromDate)
        ArrParam1(2) = New SqlParameter("@toDate", toDate)
        ArrParam1(3) = New SqlParameter("@sBankID", sBankID)
        ArrParam1(4) = New SqlParameter("@MaChiNhanh", maChiNhanh)
        ArrParam1(5) = New SqlParameter("@Note", ModLang.getMsgRpt("Đầu kỳ"))
        ArrParam1(6) = New SqlParameter("@Instock", InStock)

        Dim tblTotal As DataTable = Me.getTableSQL(SQL, ArrParam1), r As DataRow
        Dim stt As Integer = 2

        ' Each row moves the balance by income minus outcome; the opening row keeps STT 1.
        For Each r In tblTotal.Rows
            InStock = InStock + (r.Item("income") - r.Item("outcome"))
            SQL = "Insert into [rptFund]([ID], [dayMonth], [NumberID], [Note], [Income], [Outcome], [Instock], [STT],[sBankName])"
            SQL += " values(@ID, @dayMonth, @NumberID, @Note, @Income, @Outcome, @Instock, @STT,@sBankName)"

            Dim ArrParam2(8) As SqlParameter
            ArrParam2(0) = New SqlParameter("@ID", CPUID)
            ArrParam2(1) = New SqlParameter("@dayMonth", r.Item("dt_DayMonth"))
            ArrParam2(2) = New SqlParameter("@NumberID", r.Item("s_NumberID"))
            ArrParam2(3) = New SqlParameter("@Note", r.Item("s_Note"))
            ArrParam2(4) = New SqlParameter("@Income", r.Item("income"))
            ArrParam2(5) = New SqlParameter("@Outcome", r.Item("outcome"))
            ArrParam2(6) = New SqlParameter("@Instock", InStock)
            ArrParam2(7) = New SqlParameter("@STT", stt)
            ArrParam2(8) = New SqlParameter("@sBankName", r.Item("s_Name"))
            If Me.execSQL(SQL, ArrParam2) = False Then Return Nothing
            stt += 1
        Next
        SQL = "Select * from rptFund where [ID]=@ID  Order by STT asc"
        Return Me.getTableSQL(SQL, New SqlParameter("@ID", CPUID))
    End Function
#End Region

    ''' <summary>
    ''' Builds an advance ledger for each active employee (dt_Holidays null), or for one employee.
    ''' It holds an opening balance of advances still outstanding and the period's advances,
    ''' repayments and settlements. Rows are grouped by s_Payer.
    ''' </summary>
    Public Function rptThuChiTamUng(ByVal CPUID As String, ByVal fromDate As Date, ByVal toDate As Date _
            , ByVal Emp_ID As String) As DataTable
        Dim SQL As String = ""
        If Me.execSQL("Delete from rptFund where [ID]=@ID", New SqlParameter("@ID", CPUID)) = False Then Return Nothing

        Dim s_ThuTamUng As String = ""
        Dim s_MethodTU As String = ""  ' Mã phát sinh chi tạm ứng
        ' The two item codes come from the first tblConfig row. Without that row both stay empty,
        ' and the item filters then match only empty item or group ids.
        Dim tblConfig As DataTable = Me.getTableSQL("Select s_ThuTamUng,s_MethodTU From tblConfig")
        If Not tblConfig Is Nothing AndAlso tblConfig.Rows.Count > 0 Then
            s_ThuTamUng = tblConfig.Rows(0).Item("s_ThuTamUng").ToString
            s_MethodTU = tblConfig.Rows(0).Item("s_MethodTU").ToString
        End If

        ' An empty Emp_ID lists every active employee; the parameter is passed even when the
        ' filter is not added.
        SQL = "Select s_ID,s_Employee_ID,s_Name From Ls_Employees where dt_Holidays is null"
        If Emp_ID <> "" Then SQL += " and s_ID=@Emp_ID"
        SQL += " Order by s_Name"
        Dim tbl As DataTable = Me.getTableSQL(SQL, New SqlParameter("@Emp_ID", Emp_ID))


        If tbl Is Nothing Then Return Nothing

        ' One batch returns four tables. They hold the advances paid before fromDate, the
        ' settlements before fromDate, the repayments before fromDate, and the period's movements.
        ' The batch is run once per employee with that employee's id.
        SQL = "Select isnull(Sum(m_Total),0) as T From Ls_Outcome "
        SQL += " where  (i_Item_ID=@s_MethodTU OR i_GroupItem_ID=@s_MethodTU)"
        SQL += " AND dt_DayMonth<'" & Format(fromDate, "yyyy-MM-dd") & "'"
        SQL += " AND s_Object_ID=@Emp_ID"

        SQL += " Select isnull(Sum(Total),0) as T From Ls_HoachtoanTamUng "
        SQL += " where dtDate<'" & Format(fromDate, "yyyy-MM-dd") & "'"
        SQL += " AND Emp_ID=@Emp_ID"

        SQL += " Select isnull(Sum(m_Total),0) as T From Ls_Income "
        SQL += " where  (i_Item_ID=@s_ThuTamUng OR i_GroupItem_ID=@s_ThuTamUng)"
        SQL += " AND dt_DayMonth<'" & Format(fromDate, "yyyy-MM-dd") & "'"
        SQL += " AND s_Object_ID=@Emp_ID"

        SQL += " Select s_ID, s_NumberID,dt_DayMonth,m_Total as Outcome,cast(0 as money) as Income,s_Note,Method From V_Outcome "
        SQL += " where  (i_Item_ID=@s_MethodTU OR i_GroupItem_ID=@s_MethodTU)"
        SQL += " AND s_Object_ID=@Emp_ID"
        SQL += " AND " & getQueryDate(fromDate, toDate, "dt_DayMonth")
        SQL += " Union all"
        ' Union columns are taken by position and named by the first branch. Here the zero lands
        ' in Outcome and m_Total in Income, and the same holds for the settlement branch.
        SQL += " Select s_ID,s_NumberID,dt_DayMonth,cast(0 as money) as Income,m_Total as Income,s_Note,OtherIncomeName From V_Income "
        SQL += " where  (i_Item_ID=@s_ThuTamUng OR i_GroupItem_ID=@s_ThuTamUng)"
        SQL += " AND s_Object_ID=@Emp_ID"
        SQL += " AND " & getQueryDate(fromDate, toDate, "dt_DayMonth")
        SQL += " Union all"
        SQL += " Select s_ID,Number_ID,dtDate,cast(0 as money) as Income,Total as Income,Note,N'Hoạch toán chi phí' as Method From Ls_HoachtoanTamUng "
        SQL += " Where Emp_ID=@Emp_ID"
        SQL += " AND " & getQueryDate(fromDate, toDate, "dtDate")

        SQL += " Order by dt_DayMonth asc"

        Dim InStock As Double
        Dim stt As Integer
        Dim ds As DataSet
        Dim sNote As String = ""
        Dim sDescription As String
        For Each r As DataRow In tbl.Rows
            'Tính tồn đầu kỳ
            Dim ArrParam(5) As SqlParameter
            ArrParam(0) = New SqlParameter("@ID", CPUID)
            ArrParam(1) = New SqlParameter("@fromDate", fromDate)
            ArrParam(2) = New SqlParameter("@toDate", toDate)
            ArrParam(3) = New SqlParameter("@s_MethodTU", s_MethodTU)
            ArrParam(4) = New SqlParameter("@s_ThuTamUng", s_ThuTamUng)
            ArrParam(5) = New SqlParameter("@Emp_ID", r.Item("s_ID").ToString)
            ds = Me.getDatasetSQL(SQL, ArrParam)
            If ds Is Nothing Then Return Nothing

            ' Outstanding advance equals paid minus settled minus repaid. For example, 1000 paid,
            ' 300 settled and 200 repaid open at 500.
            InStock = ds.Tables(0).Rows(0).Item("T") - ds.Tables(1).Rows(0).Item("T") - ds.Tables(2).Rows(0).Item("T")

            stt = 0
            ' An opening row is written only when the balance is nonzero, with i_Type 0 and no
            ' date.
            If InStock <> 0 Then
                sNote = "Insert into rptFund(ID,s_Payer,s_MethodID,dayMonth,NumberID,Note,Income,Outcome,Instock,i_Type)"
                sNote += " values(@ID,@s_Payer,@s_MethodID,NULL,'',N'Đầu kỳ',0,0,@Instock,0)"
                stt += 1
                If Me.execSQL(sNote, New SqlParameter("@ID", CPUID), New SqlParameter("@s_Payer", r.Item("s_Name").ToString), New SqlParameter("@s_MethodID", r.Item("s_Employee_ID").ToString), New SqlParameter("@Instock", InStock)) = False Then Return Nothing
            End If

            'Lấy phát sinh trong kỳ
            Dim tblPS As DataTable = ds.Tables(3)

            sNote = "Insert into rptFund(ID,s_Payer,s_MethodID,dayMonth,NumberID,Note,Income,Outcome,Instock,i_Type)"
            ' i_Type holds stt here, so movement rows follow the opening row when sorted. stt
            ' starts at 1 after an opening row and at 0 without one.
            sNote += " values(@ID,@s_Payer,@s_MethodID,@dayMonth,@NumberID,@Note,@Income,@Outcome,@Instock,@stt)"

            For Each p As DataRow In tblPS.Rows
                ' Payouts raise the outstanding balance and repayments or settlements lower it.
                ' This is the reverse of the cash ledgers' income-minus-outcome rule.
                InStock = InStock + (p.Item("Outcome") - p.Item("Income"))
                sDescription = p.Item("s_Note").ToString
                ' The description is the note with the method in parentheses after it, or the
                ' method alone when the note is empty.
                If sDescription <> "" Then
                    sDescription = sDescription & "(" & p.Item("Method").ToString & ")"
                Else
                    sDescription = p.Item("Method").ToString
                End If
                Dim ArrParam1(9) As SqlParameter
                ArrParam1(0) = New SqlParameter("@ID", CPUID)
                ArrParam1(1) = New SqlParameter("@s_Payer", r.Item("s_Name").ToString)
                ArrParam1(2) = New SqlParameter("@s_MethodID", r.Item("s_Employee_ID").ToString)
                ArrParam1(3) = New SqlParameter("@dayMonth", p.Item("dt_DayMonth"))
                ArrParam1(4) = New SqlParameter("@NumberID", p.Item("s_NumberID").ToString)
                ArrParam1(5) = New SqlParameter("@Note", sDescription)
                ArrParam1(6) = New SqlParameter("@Income", p.Item("Income"))
                ArrParam1(7) = New SqlParameter("@Outcome", p.Item("Outcome"))
                ArrParam1(8) = New SqlParameter("@Instock", InStock)
                ArrParam1(9) = New SqlParameter("@stt", stt)
                If Me.execSQL(sNote, ArrParam1) = False Then Return Nothing

                stt += 1
            Next
        Next

        ' Sorting by payer name and then i_Type keeps each employee's opening row ahead of that
        ' employee's movements.
        Return Me.getTableSQL("Select * from rptFund where [ID]=@ID Order by s_Payer asc, i_Type asc", New SqlParameter("@ID", CPUID))
    End Function
End Class
