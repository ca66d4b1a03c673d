' Reads and writes employee discount tiers through the query helpers inherited from DALSQL:
' discount groups, the product groups assigned to each discount group, and per-employee tiers with
' min, max and percent values for each cycle. The insert methods set a new s_ID on the model they
' receive, so the caller can read the key back after saving. The lookup methods return DataTables
' straight from getTableSQL, and the Check/check methods return a Boolean or a message. CheckGroup
' and Check_Dis validate the whole data set. Each returns an empty string when nothing is wrong, a
' user-facing message for the first problem found, and "-aa" when a query returns Nothing.
Imports TorbeVia.Model
Imports TorbeVia.Ulti
Imports System.Data.SqlClient
Public Class DAL_EDiscount
    Inherits DALSQL
    ''' <summary>
    ''' Product groups whose s_ID appears in no PR_EDiscountGroup_Detail row, so these are the ones
    ''' still free to assign to a discount group.
    ''' </summary>
    Public Function getListGroupPro() As DataTable
        Dim sqlS1 As String = "select * from LS_ProductGroups where s_ID not in(Select s_ProGroupID  from PR_EDiscountGroup_Detail)"
        Dim params1 As SqlParameter() = New SqlParameter() {}
        Return getTableSQL(sqlS1, params1)
    End Function
    Public Function getListGroupDis() As DataTable
        Dim sqlS1 As String = "select * FROM Ls_EDiscountGroup  "
        Return getTableSQL(sqlS1, New SqlParameter() {})
    End Function
    ''' <summary>
    ''' Detail rows of one discount group, joined to the group's numeric i_DisGroupID and the
    ''' product group's name (GroupPro). Left joins keep a detail row even when its group or product
    ''' group row is gone.
    ''' </summary>
    Public Function getListGroupDis_Detail(ByVal s_DisGroupID As String) As DataTable
        Dim sqlS1 As String = "select pr.*,ls.i_DisGroupID,p.s_Name as GroupPro FROM PR_EDiscountGroup_Detail pr "
        sqlS1 &= " left join  Ls_EDiscountGroup ls on pr.s_DisGroupID=ls.s_ID "
        sqlS1 &= " left join LS_ProductGroups p on pr.s_ProGroupID=p.s_ID where pr.s_DisGroupID=@s_DisGroupID"
        Dim params1 As SqlParameter() = New SqlParameter() {New SqlParameter("@s_DisGroupID", s_DisGroupID)}
        Return getTableSQL(sqlS1, params1)
    End Function
    ''' <summary>
    ''' Every tier, with the cycle number turned into a label for 0, 1 and 2 (any other value gives
    ''' NULL). Rows are ordered by cycle, then i_IDSort.
    ''' </summary>
    Public Function getListEDiscount() As DataTable
        Dim sqlS As String = ""
        sqlS = " select t1.s_ID,t1.s_EmployeeID,t1.i_cycleID, "
        sqlS &= " CycleName=(case t1.i_cycleID when 0 then N'Tháng'when 1 then N'Quý'when 2 then N'Năm' end),"
        sqlS &= " s_DiscountGroup_ID,t1.f_MinDis,t1.f_MaxDis,t1.f_PerDis,t2.i_DisGroupID "
        sqlS &= " from Pr_EDiscount t1 left join Ls_EDiscountGroup t2 on t1.s_DiscountGroup_ID=t2.s_ID order by t1.i_cycleID asc,t1.i_IDSort asc"
        Dim tbl As DataTable = getTableSQL(sqlS, New SqlParameter() {})
        Return tbl
    End Function
    ''' <summary>
    ''' Returns True when the numeric group number is already in use, so a caller can reject it
    ''' before SaveDiscountGroup.
    ''' </summary>
    Public Function CheckDuplicate_DiscountGroup(ByVal i_DisGroupID As Integer) As Boolean
        Dim strSql As String = "Select count(*) as C from LS_EDiscountGroup where i_DisGroupID=@i_DisGroupID"
        Dim params As SqlParameter() = New SqlParameter() {New SqlParameter("@i_DisGroupID", i_DisGroupID)}
        Dim tb As DataTable = getTableSQL(strSql, params)
        If tb.Rows.Count > 0 Then
            If tb.Rows(0)("c") <> 0 Then
                Return True
            End If
        End If
        Return False
    End Function
    ''' <summary>
    ''' Overwrites any s_ID already on m with a fresh ID before inserting.
    ''' </summary>
    Public Function SaveDiscountGroup(ByVal m As MLS_EDiscountGroup) As Boolean
        m.s_ID = getNewID()
        Dim sqlS1 As String = "Insert into [LS_EDiscountGroup]([s_ID],[i_DisGroupID],[s_Note]) "
        sqlS1 &= " values(@s_ID, @i_DisGroupID,@s_Note)"
        Dim params1 As SqlParameter() = New SqlParameter() {New SqlParameter("@s_ID", m.s_ID), _
                                                       New SqlParameter("@i_DisGroupID", m.i_DisGroupID), _
                                                       New SqlParameter("@s_Note", m.s_Note)}
        Return execSQL(sqlS1, params1)
    End Function
    ''' <summary>
    ''' Returns True when any tier still refers to this discount group, meaning the group is in use.
    ''' </summary>
    Public Function CheckDel_Ls_DiscountGroup(ByVal s_ID As String) As Boolean
        Dim strSql As String = "select count(*)as c from Pr_EDiscount where s_DiscountGroup_ID=@s_DiscountGroup_ID"
        Dim params As SqlParameter() = New SqlParameter() {New SqlParameter("@s_DiscountGroup_ID", s_ID)}
        Dim tb As DataTable = getTableSQL(strSql, params)
        If tb.Rows.Count > 0 Then
            If tb.Rows(0)("c") <> 0 Then
                Return True
            End If
        End If
        Return False
    End Function
    ''' <summary>
    ''' Deletes only the group row; its detail rows and tiers are not touched here.
    ''' </summary>
    Public Function Del_Ls_DiscountGroup(ByVal s_ID As String) As Boolean
        Dim params As SqlParameter() = New SqlParameter() {New SqlParameter("@s_ID", s_ID)}
        Dim sqlS1 As String = "Delete from LS_EDiscountGroup where s_ID=@s_ID"
        Return execSQL(sqlS1, params)
    End Function
    Public Function Save_Pr_DisGroupDetail(ByVal m As MPR_EDiscountGroup_Detail) As Boolean
        m.s_ID = getNewID()
        Dim sqlS1 As String = "Insert into [PR_EDiscountGroup_Detail]([s_ID], [s_DisGroupID], [s_ProGroupID])"
        sqlS1 &= " values(@s_ID, @s_DisGroupID, @s_ProGroupID)"
        Dim params1 As SqlParameter() = New SqlParameter() {New SqlParameter("@s_ID", m.s_ID), _
                                                            New SqlParameter("@s_DisGroupID", m.s_DisGroupID), _
                                                            New SqlParameter("@s_ProGroupID", m.s_ProGroupID)}
        Return execSQL(sqlS1, params1)
    End Function
    Public Function Del_Pr_DiscountGroup_Detail(ByVal s_ID As String) As Boolean
        Dim params As SqlParameter() = New SqlParameter() {New SqlParameter("@s_ID", s_ID)}
        Dim sqlS1 As String = "Delete from PR_EDiscountGroup_Detail where s_ID=@s_ID"
        Return execSQL(sqlS1, params)
    End Function
    ''' <summary>
    ''' Inserts or updates depending on whether m.s_ID is empty. The same eight parameters serve
    ''' both statements.
    ''' </summary>
    Public Function SavePR_EDiscount(ByVal m As MPR_EDiscount) As Boolean
        Dim params As SqlParameter()
        Dim strSql As String = ""
        Dim isNew As Boolean = (m.s_ID = "")
        If isNew Then
            ' The new ID is set before the parameters are built, so @s_ID carries it into the
            ' insert.
            m.s_ID = getNewID()
            strSql = "Insert into [PR_EDiscount]([s_ID], [s_EmployeeID], [i_cycleID], [s_DiscountGroup_ID], [f_MinDis], [f_MaxDis], [f_PerDis], [s_Note]) "
            strSql &= " values(@s_ID, @s_EmployeeID, @i_cycleID, @s_DiscountGroup_ID, @f_MinDis, @f_MaxDis, @f_PerDis, @s_Note)"
        Else
            strSql = "Update [PR_EDiscount] set [s_EmployeeID]=@s_EmployeeID, [i_cycleID]=@i_cycleID,"
            strSql &= " [s_DiscountGroup_ID]=@s_DiscountGroup_ID, [f_MinDis]=@f_MinDis, [f_MaxDis]=@f_MaxDis,"
            strSql &= " [f_PerDis]=@f_PerDis,[s_Note]=@s_Note where [s_ID]=@s_ID"
        End If
        params = New SqlParameter() {New SqlParameter("@s_ID", m.s_ID), _
                                     New SqlParameter("@s_EmployeeID", m.s_EmployeeID), _
                                     New SqlParameter("@i_cycleID", m.i_cycleID), _
                                     New SqlParameter("@s_DiscountGroup_ID", m.s_DiscountGroup_ID), _
                                     New SqlParameter("@f_MinDis", m.f_MinDis), _
                                     New SqlParameter("@f_MaxDis", m.f_MaxDis), _
                                     New SqlParameter("@f_PerDis", m.f_PerDis), _
                                     New SqlParameter("@s_Note", m.s_Note)}
        ' On failure of an insert, the row with this s_ID is deleted; an existing row is kept when
        ' an update fails.
        If (Not execSQL(strSql, params)) Then
            If isNew Then Del_Pr_EDiscount(m.s_ID)
            Return False
        End If
        Return True
    End Function
    Public Function Del_Pr_EDiscount(ByVal s_ID As String) As Boolean
        Dim strSQL As String = "delete from PR_EDiscount where s_ID =@s_ID"
        Dim params As SqlParameter() = New SqlParameter() {New SqlParameter("@s_ID", s_ID)}
        Return execSQL(strSQL, params)
    End Function
    ''' <summary>
    ''' Returns the largest f_MaxDis among tiers with the same employee, cycle and group, or -1 when
    ''' there are none. A non-empty sID_Edit leaves out the row being edited, so its old value does
    ''' not count. For example, with tiers whose max values are 200 and 0, editing the 200 row
    ''' returns 0.
    ''' </summary>
    Public Function getValMax(ByVal s_EmpID As String, ByVal i_CycleID As Integer, ByVal s_DisGroupID As String, ByVal sID_Edit As String) As Double
        Dim kq As Double = 0
        Dim strSql As String = "select f_MaxDis from Pr_EDiscount where s_EmployeeID=@s_EmployeeID "
        strSql &= " and i_CycleID=@i_CycleID and s_DiscountGroup_ID=@s_DiscountGroup_ID "
        If sID_Edit <> "" Then
            strSql &= " and s_ID<>@s_ID Order by f_MaxDis desc"
        Else : strSql &= " Order by f_MaxDis desc"
        End If
        ' @s_ID is always sent, even when the query text does not use it.
        Dim params As SqlParameter() = New SqlParameter() {New SqlParameter("@s_EmployeeID", s_EmpID), New SqlParameter("@i_CycleID", i_CycleID), New SqlParameter("@s_DiscountGroup_ID", s_DisGroupID), New SqlParameter("@s_ID", sID_Edit)}
        Dim tb As DataTable = getTableSQL(strSql, params)
        If tb.Rows.Count > 0 Then
            kq = tb.Rows(0)("f_MaxDis")
        Else : kq = -1
        End If
        Return kq
    End Function
    ''' <summary>
    ''' Same filter as getValMax, but returns every matching tier, highest f_MaxDis first.
    ''' </summary>
    Public Function getList(ByVal s_EmpID As String, ByVal i_CycleID As Integer, ByVal s_DisGroupID As String) As DataTable
        Dim strSql As String = "select * from Pr_EDiscount where s_EmployeeID=@s_EmployeeID "
        strSql &= " and i_CycleID=@i_CycleID and s_DiscountGroup_ID=@s_DiscountGroup_ID order by f_MaxDis desc "
        Dim params As SqlParameter() = New SqlParameter() {New SqlParameter("@s_EmployeeID", s_EmpID), New SqlParameter("@i_CycleID", i_CycleID), New SqlParameter("@s_DiscountGroup_ID", s_DisGroupID)}
        Dim tb As DataTable = getTableSQL(strSql, params)
        Return tb
    End Function
    ''' <summary>
    ''' Distinct discount groups that have at least one tier for this employee.
    ''' </summary>
    Public Function getListDiscGroupEmp(ByVal empID As String) As DataTable
        Dim params As SqlParameter() = {New SqlParameter("@empID", empID)}
        Dim strSql As String = " Select distinct s_DiscountGroup_ID from PR_EDiscount where s_employeeid=@empID"
        Return getTableSQL(strSql, params)
    End Function
    ''' <summary>
    ''' Returns False as soon as any product group is in both discount groups. It returns True
    ''' otherwise, including when either group has no detail rows. For example, old {A,B} and new
    ''' {C,B} gives False.
    ''' </summary>
    Public Function checkDuplicateGroup(ByVal oldGroupID As String, ByVal newGroupID As String) As Boolean
        Dim tbOld As DataTable = getListGroupDis_Detail(oldGroupID)
        Dim tbNew As DataTable = getListGroupDis_Detail(newGroupID)
        If tbOld IsNot Nothing And tbNew IsNot Nothing Then
            If tbOld.Rows.Count > 0 And tbNew.Rows.Count > 0 Then
                For Each newRow As DataRow In tbNew.Rows
                    For Each oldRow As DataRow In tbOld.Rows
                        If newRow("s_ProGroupID") = oldRow("s_ProGroupID") Then
                            Return False
                        End If
                    Next
                Next
            End If
        End If
        Return True
    End Function
    ''' <summary>
    ''' Lists each product group that appears in the detail table at least once, then checks how
    ''' many discount groups hold it.
    ''' </summary>
    Public Function CheckGroup() As String
        Dim strSql As String = "select s_ProGroupID, ls.s_Name "
        strSql &= " from PR_EDiscountGroup_Detail pr join LS_ProductGroups ls on ls.s_ID=pr.s_ProGroupID group by s_ProGroupID, ls.s_Name "
        Dim tb As DataTable = getTableSQL(strSql)
        If tb Is Nothing Then
            Return "-aa"
        Else
            For Each r As DataRow In tb.Rows
                Dim params As SqlParameter() = {New SqlParameter("@s_ProGroupID", r("s_ProGroupID"))}
                strSql = "select ls.i_DisGroupID from PR_EDiscountGroup_Detail pr "
                strSql &= "          join LS_EDiscountGroup ls on ls.s_ID=pr.s_DisGroupID  where pr.s_ProGroupID=@s_ProGroupID"
                Dim dt As DataTable = getTableSQL(strSql, params)
                If dt Is Nothing Then
                    Return "-aa"
                End If
                ' A product group in more than one discount group is a conflict. Only the first
                ' one found is reported, and the message names each discount group number that
                ' holds it.
                If dt.Rows.Count > 1 Then
                    strSql = "Nhóm hàng < " & r("s_Name") & " >"
                    For Each r1 As DataRow In dt.Rows
                        strSql += " vừa xuất hiện trong nhóm chiết khấu (" & r1("i_DisGroupID") & ") " & vbNewLine
                    Next
                    Return strSql
                End If
            Next
            Return ""
        End If
    End Function
    Private Function UpdateDisMax(ByVal tb As DataTable) As Boolean
        Dim rs() As DataRow = tb.Select("f_MaxDis=0")
        If rs.Length = 0 Then
            rs = tb.Select("")
        End If
    End Function
    ''' <summary>
    ''' Groups the tiers by employee, discount group and cycle, then checks each combination's
    ''' ladder of ranges in turn. The first invalid combination ends the check with its message.
    ''' </summary>
    Public Function Check_Dis() As String
        Dim strSql As String = "select pr.s_EmployeeID,pr.s_DiscountGroup_ID ,e.s_Name ,ls.i_DisGroupID, i_cycleID,"
        strSql &= "  case i_cycleID when 0 then N'tháng' when 1 then N'quý' when 2 then N'năm' else N'không biết' end as KyCK"
        strSql &= " from pr_ediscount pr join LS_Employees e on e.s_ID=pr.s_EmployeeID "
        strSql &= "    Join LS_EDiscountGroup ls on ls.s_ID=pr.s_DiscountGroup_ID "
        strSql &= " group by pr.s_EmployeeID,pr.s_DiscountGroup_ID ,e.s_Name ,ls.i_DisGroupID,i_cycleID "
        Dim tb As DataTable = getTableSQL(strSql)
        If tb Is Nothing Then
            Return "-aa"
        Else
            For Each r As DataRow In tb.Rows
                Dim tb1 As DataTable
                ' SqlParameter(2) allocates three slots, indexes 0 to 2.
                Dim pr As SqlParameter() = New SqlParameter(2) {}
                pr(0) = New SqlParameter("@s_EmployeeID", r("s_EmployeeID"))
                pr(1) = New SqlParameter("@s_DiscountGroup_ID", r("s_DiscountGroup_ID"))
                pr(2) = New SqlParameter("@i_cycleID", r("i_cycleID"))
                ' NULL limits come back as -1 so the loop can flag them. Rows are sorted by
                ' f_MinDis ascending, so each row is compared with the one below it.
                strSql = "select isnull(pr.f_MaxDis,-1)as f_MaxDis , isnull(pr.f_MinDis,-1)as f_MinDis from pr_ediscount pr "
                strSql &= "   where pr.s_EmployeeID=@s_EmployeeID and pr.s_DiscountGroup_ID=@s_DiscountGroup_ID and pr.i_cycleID=@i_cycleID"
                strSql &= " Order by pr.f_MinDis asc"
                tb1 = getTableSQL(strSql, pr)
                If tb1 Is Nothing Then
                    Return "-aa"
                Else
                    ' These hold the previous row's limits. Starting at 0 means the first tier's
                    ' f_MinDis must be above 0 to pass the check below.
                    Dim f_MaxDis As Double = 0
                    Dim f_MinDis As Double = 0
                    strSql = "Mức chiết khấu của nhân viên < " & r("s_Name") & " >" & vbNewLine
                    strSql &= " Trong nhóm chiết khấu ( " & r("i_DisGroupID") & " )" & vbNewLine
                    strSql &= " kỳ chiết khếu <" & r("KyCK") & "> không hợp lệ."
                    For Each r1 As DataRow In tb1.Rows
                        If r1("f_MinDis") = -1 Or r1("f_MaxDis") = -1 Then
                            Return strSql
                        ElseIf r1("f_MinDis") >= r1("f_MaxDis") And r1("f_MaxDis") <> 0 Then
                            Return strSql
                        ElseIf r1("f_MinDis") <= f_MaxDis Or r1("f_MinDis") <= f_MinDis Or (f_MinDis > 0 And f_MaxDis = 0) Then
                            Return strSql
                        End If
                        f_MaxDis = r1("f_MaxDis")
                        f_MinDis = r1("f_MinDis")
                    Next
                    ' A combination also needs at least one row with f_MaxDis of 0. If the loop
                    ' ran without finding a problem but there is no such row, the "no upper limit"
                    ' message is returned instead.
                    If tb1.Select("f_MaxDis=0").Length = 0 Then
                        strSql = "Mức chiết khấu của nhân viên < " & r("s_Name") & " >" & vbNewLine
                        strSql &= " Trong nhóm chiết khấu ( " & r("i_DisGroupID") & " )" & vbNewLine
                        strSql &= " kỳ chiết khếu <" & r("KyCK") & "> chưa có giới hạn đến vô cùng."
                        Return strSql
                    End If
                End If

            Next
            ' Every combination passed both checks.
            Return ""
        End If
    End Function
End Class
