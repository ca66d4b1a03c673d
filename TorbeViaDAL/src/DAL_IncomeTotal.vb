' Reads and saves income-total vouchers (Ls_IncomeTotal), their invoice detail lines
' (Pr_IncomeTotalDetail) and the individual income vouchers (Ls_Income) that hang off a total
' through Total_ID. Saving and deleting run on one transaction created here and passed as cn to
' the helper methods and to DALLS_Income, so header, details and child vouchers commit or roll
' back together. Loading goes getInfo, then setInfo, then getInfoDetail, then
' getListOrderTotalDetail, each read using its own connection. The remaining getList methods feed
' lookup tables from views and base tables.
Imports TorbeVia.Model
Imports TorbeVia.Ulti
Imports System.Data.SqlClient
''' <summary>
''' <para>/***********************************************/</para>
''' <para>Class				:	Class DAL</para>
''' <para>Description		:	Tổng phiếu thu - Truy xuất cơ sở dữ liệu</para>
''' <para>Date				:	28/08/2011</para>
''' <para>/***********************************************/</para>
''' </summary>
Public Class DAL_IncomeTotal : Inherits DALSQL
    ''' <summary>
    ''' Counts vouchers that already use the number s_OrderTotal_ID. When s_ID is empty (a new
    ''' voucher) every match counts; otherwise the voucher itself is excluded. Returns True only for
    ''' a count above zero; a failed query or a zero count falls through to the Boolean default
    ''' False.
    ''' </summary>
    Public Function CheckDulicate(ByVal s_OrderTotal_ID As String, ByVal s_ID As String) As Boolean
        Dim s_SQL As String = ""
        If s_ID = "" Then
            s_SQL = "Select count(*) as c from Ls_IncomeTotal where s_Number_ID=@s_Number_ID  "
        Else
            s_SQL = "Select count(*)as c from Ls_IncomeTotal where s_Number_ID=@s_Number_ID and s_ID<>@s_ID"
        End If
        Dim args(1) As SqlParameter
        args(0) = New SqlParameter("@s_Number_ID", s_OrderTotal_ID)
        ' @s_ID is always supplied, even when the first query does not reference it.
        args(1) = New SqlParameter("@s_ID", s_ID)
        Dim tbl As DataTable = getTableSQL(s_SQL, args)
        If tbl Is Nothing Then Return False
        If tbl.Rows(0)("c") > 0 Then Return True
    End Function
    'Lấy danh sách số phiếu thu của phiếu tổng
    Public Function getListNumberIncome(ByVal ID As String, ByVal cn As M_Connection) As DataTable
        ' Takes cn so it can read inside the caller's open transaction and see rows that are not
        ' yet committed.
        Dim s_SQL As String = "Select s_NumberID,s_ID,dt_DayMonth,m_Total from Ls_Income where Total_ID=@s_ID"
        Dim args(0) As SqlParameter
        args(0) = New SqlParameter("@s_ID", ID)
        Dim tbl As DataTable = getTableSQL(cn, s_SQL, args)
        Return tbl
    End Function
    'lưu dữ liệu
    Public Function UPDATEDB(ByVal m As MLS_OrderTotal) As Boolean
        ' All later writes share this transaction; a Nothing connection means the save cannot
        ' start.
        Dim cn As M_Connection = CreateTransaction()
        If cn Is Nothing Then Return False
        Try
            Dim s_SQL As String = ""
            Dim b_Insert As Boolean = False
            ' An empty s_ID marks a new voucher. It gets a fresh ID here so the detail lines and
            ' child vouchers below can point at it.
            If m.s_ID = "" Then
                m.s_ID = getNewID()
                s_SQL = "Insert into [Ls_IncomeTotal](Emp_ID,Total_ID,[s_ID], [s_Number_ID], [dt_DayMonth], [m_total], [s_Note], [s_Creator], [s_Editor], [dt_Create], [dt_Edit],[b_Employee],[s_EmployeeID]) "
                ' s_Editor and dt_Edit start as NULL on insert; dt_Create comes from the model.
                s_SQL = s_SQL & " values(@Emp_ID,@Total_ID,@s_ID, @s_OrderTotal_ID, @dt_DayMonth, @m_Ordertotal, @s_Note, @s_Creator, NULL, @dt_Create, NULL, @b_Employee, @s_EmployeeID)"
            Else
                ' b_Insert is set only on this update path. It later triggers deletion of the
                ' child Ls_Income vouchers already linked to this total.
                b_Insert = True
                s_SQL = "Update [Ls_IncomeTotal] set Emp_ID=@Emp_ID,Total_ID=@Total_ID,[s_Number_ID]=@s_OrderTotal_ID, [dt_DayMonth]=@dt_DayMonth,[m_total]=@m_Ordertotal, "
                s_SQL = s_SQL & " [s_Note]=@s_Note, [s_Editor]=@s_Editor, [dt_Edit]=getdate(), [s_EmployeeID]=@s_EmployeeID, [b_Employee]=@b_Employee"
                s_SQL = s_SQL & " where [s_ID]=@s_ID"
                ' The same batch deletes all existing detail lines, so the loop below rebuilds the
                ' full set from m.arrDetail rather than merging.
                s_SQL = s_SQL & " Delete from Pr_IncomeTotalDetail where s_IncomeTotal_ID=@s_ID"
            End If
            Dim args(12) As SqlParameter
            args(0) = New SqlParameter("@s_ID", m.s_ID)
            ' The model's s_OrderTotal_ID goes into the s_Number_ID column, the same column
            ' CheckDulicate tests.
            args(1) = New SqlParameter("@s_OrderTotal_ID", m.s_OrderTotal_ID)
            args(2) = New SqlParameter("@dt_DayMonth", m.dt_DayMonth)
            args(3) = New SqlParameter("@m_Ordertotal", m.m_Ordertotal)
            args(4) = New SqlParameter("@s_Note", m.s_Note)
            args(5) = New SqlParameter("@s_Creator", m.s_Creator)
            args(6) = New SqlParameter("@s_Editor", m.s_Editor)
            args(7) = New SqlParameter("@dt_Create", m.dt_Create)
            args(8) = New SqlParameter("@dt_Edit", m.dt_Edit)
            args(9) = New SqlParameter("@b_Employee", m.b_Employee)
            args(10) = New SqlParameter("@s_EmployeeID", m.s_EmployeeID)
            args(11) = New SqlParameter("@Total_ID", m.Total_ID)
            args(12) = New SqlParameter("@Emp_ID", m.Emp_ID)
            If execSQL(cn, s_SQL, args) = True Then
                Dim dalDetail As New DALLS_Income
                ' Old child vouchers are removed before the new ones are written, so an edited
                ' total never keeps stale Ls_Income rows.
                If b_Insert = True Then
                    Dim tblNumber As DataTable = getListNumberIncome(m.s_ID, cn)
                    If tblNumber Is Nothing Then Return False
                    For Each r As DataRow In tblNumber.Rows
                        If Not dalDetail.DELETEDB(r("s_ID"), cn) Then Return False
                    Next
                End If

                For Each r As MPR_OrderTotalDetail In m.arrDetail
                    ' Each detail line is relinked to the header ID, which may have just been
                    ' generated.
                    r.s_OrderTotal_ID = m.s_ID
                    If Not UPDATEDetail(r, cn) Then
                        cn.Rollback()
                        Return False
                    End If
                Next
                Dim dalPublic As New DAL_Public
                For Each r As MLS_Income In m.arrDetailIncome
                    r.Total_ID = m.s_ID
                    ' Each child voucher gets a fresh number made from the two parts returned by
                    ' getNumberID, joined by a hyphen (parts "A" and "12" give "A-12"). Numbers
                    ' are therefore reissued on every save.
                    Dim s_Array() As String = dalPublic.getNumberID(7, r.dt_DayMonth, cn)
                    r.s_NumberID = s_Array(0) & "-" & s_Array(1)

                    ' Early Return False exits like this one do not roll back here; the Finally
                    ' block does so while cn.m_Transaction is still set.
                    If Not dalDetail.UPDATEDB(r, cn) Then Return False
                Next
                cn.Commit()
                Return True
            End If
        Catch ex As Exception
            If Not cn Is Nothing Then cn.Rollback()
            WriteLog(ex.Message)
        Finally
            If Not cn.m_Transaction Is Nothing Then cn.Rollback()
        End Try
    End Function
    Private Function UPDATEDetail(ByVal m As MPR_OrderTotalDetail, ByVal cn As M_Connection) As Boolean
        ' Every call makes a new ID, so detail line IDs change on each save of the header.
        m.s_ID = getNewID()
        Dim s_SQL As String
        s_SQL = "Insert into [Pr_IncomeTotalDetail](Bank_ID,CK,[s_ID], [s_IncomeTotal_ID], [s_Order_ID],Total,Note)"
        s_SQL = s_SQL & " values(@Bank_ID,@CK,@s_ID, @s_OrderTotal_ID, @s_Order_ID,@Total,@Note)"
        Dim args(6) As SqlParameter
        args(0) = New SqlParameter("@s_ID", m.s_ID)
        args(1) = New SqlParameter("@s_OrderTotal_ID", m.s_OrderTotal_ID)
        args(2) = New SqlParameter("@s_Order_ID", m.s_Order_ID)
        args(3) = New SqlParameter("@Total", m.Total)
        args(4) = New SqlParameter("@Note", m.Note)
        args(5) = New SqlParameter("@Bank_ID", m.Bank_ID)
        args(6) = New SqlParameter("@CK", m.CK)
        Return execSQL(cn, s_SQL, args)
    End Function
    'Lấy dánh sách hóa đơn
    Public Function getInfoDetail(ByVal s_OrderTotal_ID As String) As IList(Of MPR_OrderTotalDetail)
        Dim lst As IList(Of MPR_OrderTotalDetail) = New List(Of MPR_OrderTotalDetail)
        ' Reads through V_IncomeTotalDetail rather than the base table, which supplies the
        ' customer code and name, voucher number, date and outstanding amount.
        Dim tbl As DataTable = getListOrderTotalDetail(s_OrderTotal_ID)
        If tbl Is Nothing Then Return lst
        Dim obj As MPR_OrderTotalDetail
        For i As Integer = 0 To tbl.Rows.Count - 1
            obj = New MPR_OrderTotalDetail
            obj.s_ID = IsNull(tbl.Rows(i)("s_ID"), "")
            obj.s_Order_ID = IsNull(tbl.Rows(i)("s_Order_ID"), "")
            obj.Object_ID = IsNull(tbl.Rows(i)("s_ObjectID"), "")
            obj.ObjID = IsNull(tbl.Rows(i)("MaKH"), "")
            obj.ObjName = IsNull(tbl.Rows(i)("TenKH"), "")
            obj.s_OrderTotal_ID = IsNull(tbl.Rows(i)("s_IncomeTotal_ID"), "")
            obj.s_SoPhieu = IsNull(tbl.Rows(i)("s_SoPhieu"), "")
            ' A missing date becomes 1900-1-1 instead of Nothing, and the outstanding amount
            ' TienChuaThu maps to m_TongTien.
            obj.dt_NgayLap = IsNull(tbl.Rows(i)("dt_NgayLap"), CDate("1900-1-1"))
            obj.m_TongTien = IsNull(tbl.Rows(i)("TienChuaThu"), 0)
            obj.Total = IsNull(tbl.Rows(i)("Total"), 0)
            obj.Note = IsNull(tbl.Rows(i)("Note"), "")
            obj.CK = IsNull(tbl.Rows(i)("CK"), 0)
            obj.Bank_ID = IsNull(tbl.Rows(i)("Bank_ID"), "")
            lst.Add(obj)
        Next
        Return lst
    End Function
    'Xóa dữ liệu
    Public Function DELETEDB(ByVal ID As String) As Boolean
        Dim cn As M_Connection = CreateTransaction()
        If cn Is Nothing Then Return False
        Try
            Dim s_SQL As String = ""
            ' Child Ls_Income vouchers are deleted first through DALLS_Income on the same
            ' transaction. Any failure returns False and leaves the Finally block to roll back.
            Dim tbl As DataTable = getTableSQL(cn, "Select s_ID from Ls_Income where Total_ID=@s_ID", New SqlParameter() {New SqlParameter("@s_ID", ID)})
            If tbl Is Nothing Then Return False
            Dim dal_Income As New DALLS_Income
            For Each r As DataRow In tbl.Rows
                If dal_Income.DELETEDB(r("s_ID"), cn) = False Then
                    Return False
                End If
            Next
            ' Detail lines and the header go in a single batch, so details are removed before the
            ' row they reference.
            s_SQL = "Delete from Pr_IncomeTotalDetail where s_IncomeTotal_ID=@s_ID" & vbCr
            s_SQL = s_SQL & " Delete from Ls_IncomeTotal where s_ID=@s_ID"
            If execSQL(cn, s_SQL, New SqlParameter() {New SqlParameter("@s_ID", ID)}) = True Then
                cn.Commit()
                Return True
            End If
        Catch ex As Exception
            cn.Rollback()
            WriteLog(ex.Message)
        Finally
            ' This also checks cn for Nothing, unlike the catch block just above it.
            If Not cn Is Nothing AndAlso Not cn.m_Transaction Is Nothing Then cn.Rollback()
        End Try
    End Function
    'Lấy thông tin theo ID
    Public Function getInfo(ByVal ID As String) As MLS_OrderTotal
        ' Returns Nothing when the query fails and an empty MLS_OrderTotal when no row matches, so
        ' callers can tell the two cases apart.
        Dim s_SQL As String = "Select * from Ls_IncomeTotal where [s_ID]=@s_ID"
        Dim tbl As DataTable = getTableSQL(s_SQL, New SqlParameter() {New SqlParameter("@s_ID", ID)})
        If tbl Is Nothing Then Return Nothing
        Dim obj As New MLS_OrderTotal
        If tbl.Rows.Count > 0 Then
            obj = setInfo(tbl.Rows(0))
        End If
        Return obj
    End Function
    Private Function setInfo(ByVal dr As DataRow) As MLS_OrderTotal
        Dim obj As New MLS_OrderTotal
        If Not dr Is Nothing Then
            obj.s_ID = IsNull(dr("s_ID"), "")
            obj.s_OrderTotal_ID = IsNull(dr("s_Number_ID"), "")
            ' Missing dates default to the current time (Now) here, unlike the 1900-1-1 default
            ' used for detail lines.
            obj.dt_DayMonth = IsNull(dr("dt_DayMonth"), Now)
            obj.m_Ordertotal = IsNull(dr("m_total"), 0)
            obj.s_Note = IsNull(dr("s_Note"), "")
            obj.s_Creator = IsNull(dr("s_Creator"), "")
            obj.s_Editor = IsNull(dr("s_Editor"), "")
            obj.dt_Create = IsNull(dr("dt_Create"), Now)
            obj.dt_Edit = IsNull(dr("dt_Edit"), Now)
            obj.s_EmployeeID = IsNull(dr("s_EmployeeID"), "")
            obj.b_Employee = IsNull(dr("b_Employee"), False)
            obj.Total_ID = IsNull(dr("Total_ID"), "")
            obj.Emp_ID = IsNull(dr("Emp_ID"), "")
            ' Detail lines load with a separate query. arrDetailIncome is not filled here.
            obj.arrDetail = getInfoDetail(obj.s_ID)
        End If
        Return obj
    End Function
    ''' <summary>
    ''' Returns the voucher number of one income total linked to the given Total_ID, or "" when
    ''' there is none or the query fails; callers can use "" as "not yet collected".
    ''' </summary>
    Public Function CheckPhieuTong(ByVal ID As String) As String
        Dim s_Sql As String = "Select top 1 s_Number_ID from Ls_IncomeTotal where Total_ID=@ID"
        Dim tbl As DataTable = getTableSQL(s_Sql, New SqlParameter() {New SqlParameter("@ID", ID)})

        If Not tbl Is Nothing AndAlso tbl.Rows.Count > 0 Then
            Return tbl.Rows(0)("s_Number_ID").ToString
        End If
        Return ""
    End Function
    'Lấy danh sách
    Public Function getList(ByVal cseTime As Integer, ByVal fromDate As Date, ByVal toDate As Date) As DataTable
        Dim s_SQL As String = ""
        s_SQL = "Select *"
        s_SQL = s_SQL & " from V_IncomeTotal ls"
        ' getQueryDate builds the date condition from cseTime; the "1=1" lets that fragment start
        ' with AND. All three parameters are passed whether or not the fragment uses them.
        s_SQL = s_SQL & " where 1=1 " & getQueryDate(cseTime, fromDate, toDate, "ls.dt_DayMonth")
        s_SQL = s_SQL & " order by ls.dt_DayMonth desc"
        Dim arrParam(2) As SqlParameter
        arrParam(0) = New SqlParameter("@fromDate", fromDate)
        arrParam(1) = New SqlParameter("@toDate", toDate)
        arrParam(2) = New SqlParameter("@caseTime", cseTime)
        Return getTableSQL(s_SQL, arrParam)
    End Function
    Public Function getListOrderTotalDetail(ByVal s_OrderTotal_ID As String) As DataTable
        Dim s_Sql As String = "Select * from V_IncomeTotalDetail"
        s_Sql = s_Sql & " where s_IncomeTotal_ID=@s_OrderTotal_ID"
        Return getTableSQL(s_Sql, New SqlParameter() {New SqlParameter("@s_OrderTotal_ID", s_OrderTotal_ID)})
    End Function
    Public Function getListOrderTotal() As DataTable
        Dim s_SQL As String = " "
        s_SQL = "Select ls.s_OrderTotal_ID,ls.dt_DayMonth,ls.s_ID"
        s_SQL = s_SQL & " from Ls_OrderTotal ls"
        s_SQL = s_SQL & " Order by ls.dt_DayMonth desc"
        Dim arrParam(2) As SqlParameter
        Return getTableSQL(s_SQL, arrParam)
    End Function
    Public Function getListOrder(ByVal AllDate As Boolean, ByVal dtFrom As Date, ByVal dtTo As Date, ByVal Employee As String, ByVal Total_ID As String) As DataTable
        Dim s_SQL As String = " "
        s_SQL = "Select obj.s_Object_ID as MaKH,obj.s_Name as TenKH"
        s_SQL = s_SQL & " ,v.s_ID,v.s_Order_ID,v.dt_OrderDate,v.m_OrderTotal,v.s_ObjectID"
        s_SQL = s_SQL & " ,n.TotalNew as TienChuathu"
        s_SQL = s_SQL & " from V_FullOrder v"
        s_SQL = s_SQL & " JOIN Ls_Objects obj ON v.s_ObjectID=obj.s_ID"
        s_SQL = s_SQL & " JOIN V_NumberIncomeNew n On v.s_ID=n.NumberID"
        ' Only orders with a positive outstanding amount (TotalNew) are offered for collection.
        s_SQL += " where n.TotalNew>0"
        ' When Total_ID is given, results are limited to orders listed on that order total in
        ' Pr_OrderTotalDetail.
        If Total_ID <> "" Then s_SQL = s_SQL & " AND Exists(Select 1 from Pr_OrderTotalDetail dt where dt.s_Order_ID=v.s_ID AND dt.s_OrderTotal_ID=@Total_ID)"
        If AllDate = False Then
            s_SQL = s_SQL & " AND " & getQueryDate(dtFrom, dtTo, "v.dt_OrderDate")
        End If
        If Employee <> "" Then s_SQL = s_SQL & " and (v.s_EmployeeID=@s_EmployeeID)"
        ' All four parameters are always supplied; the optional clauses above decide which of them
        ' the SQL uses.
        Dim arrParam(3) As SqlParameter
        arrParam(0) = New SqlParameter("@fromDate", dtFrom)
        arrParam(1) = New SqlParameter("@toDate", dtTo)
        arrParam(2) = New SqlParameter("@s_EmployeeID", Employee)
        arrParam(3) = New SqlParameter("@Total_ID", Total_ID)
        Return getTableSQL(s_SQL, arrParam)
    End Function


    Public Function getListEmployee() As DataTable
        ' Only employees with no dt_Holidays value are listed, ordered by name.
        Return getTableSQL("Select s_ID,s_Employee_ID,s_Name from LS_Employees where dt_Holidays is null Order by s_Name")
    End Function


End Class
