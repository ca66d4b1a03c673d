' Stores order-total batches: a header row in Ls_OrderTotal and its linked orders in
' Pr_OrderTotalDetail, kept through DALPR_OrderTotalDetail. Detail rows point at the header's
' internal s_ID, while s_OrderTotal_ID is the visible voucher code. Before saving, CheckDulicate
' guards the voucher code and CheckExists stops an order from joining two batches. UPDATEDB then
' writes the header and its details in one transaction. getListOrder lists orders that are still
' unassigned, and getDetail lists the orders already in a batch.
Imports System.Data.SqlClient

Public Class DALLS_OrderTotal
    Inherits DALSQL

    ''' <summary>
    ''' Counts headers that share the voucher code. When s_ID is non-empty, the header being edited
    ''' is left out, so re-saving it unchanged is not a duplicate. If the query fails, the result is
    ''' False.
    ''' </summary>
    Public Function CheckDulicate(ByVal s_OrderTotal_ID As String, ByVal s_ID As String) As Boolean
        Dim Query As String = ""
        If s_ID = "" Then
            Query = "Select count(*) as c from Ls_OrderTotal where s_OrderTotal_ID=@s_OrderTotal_ID  "
        Else
            Query = "Select count(*)as c from Ls_OrderTotal where s_OrderTotal_ID=@s_OrderTotal_ID and s_ID<>@s_ID"
        End If

        Dim arrPara(1) As SqlParameter
        arrPara(0) = New SqlParameter("@s_OrderTotal_ID", s_OrderTotal_ID)
        arrPara(1) = New SqlParameter("@s_ID", s_ID)

        Dim dt As DataTable = getTableSQL(Query, arrPara)
        If dt Is Nothing Then
            Return False
        Else
            ' count(*) always yields one row, so Rows(0) is present whenever the table is.
            If dt.Rows(0)("c") > 0 Then
                Return True
            Else

            End If
        End If
    End Function

    ''' <summary>
    ''' Returns an empty string when the order is free. It returns a message naming the batch's
    ''' voucher code when another batch already holds the order, or an error message when the query
    ''' fails. The join matches pr.s_OrderTotal_ID to ls.s_ID because detail rows store the header's
    ''' internal ID. When s_ID is given, the batch being edited is excluded.
    ''' </summary>
    Public Function CheckExists(ByVal Order_ID As String, ByVal s_ID As String) As String
        Dim Query As String = ""
        Query = "Select TOP 1 ls.s_OrderTotal_ID"
        Query += " from Pr_OrderTotalDetail pr"
        Query += " JOIN Ls_OrderTotal ls ON pr.s_OrderTotal_ID=ls.s_ID"
        Query += " Where pr.s_Order_ID=@Order_ID"
        If s_ID <> "" Then
            Query += " AND ls.s_ID<>@s_ID"
        End If
        Dim arrPara(1) As SqlParameter
        arrPara(0) = New SqlParameter("@Order_ID", Order_ID)
        arrPara(1) = New SqlParameter("@s_ID", s_ID)

        Dim dt As DataTable = getTableSQL(Query, arrPara)
        If dt Is Nothing Then
            Return "Lỗi kiểm tra dữ liệu"
        Else
            If dt.Rows.Count > 0 Then
                Return "đã tạo ở phiếu: " & dt.Rows(0)("s_OrderTotal_ID").ToString
            Else
                Return ""
            End If
        End If
    End Function

    ''' <summary>
    ''' An empty m.s_ID means insert, and a new ID is assigned to the model before the SQL runs.
    ''' Otherwise the row is updated. After the header succeeds, the details are rewritten inside
    ''' the same transaction. Any failed step rolls back, so the header and its details change
    ''' together or not at all.
    ''' </summary>
    Public Function UPDATEDB(ByVal m As Model.MLS_OrderTotal) As Boolean
        Dim tran As M_Connection = CreateTransaction()
        If tran Is Nothing Then Return False
        Try
            Dim Query As String = ""
            Dim blUpdate As Boolean = False
            If m.s_ID = "" Then
                m.s_ID = getNewID()
                Query = "Insert into [Ls_OrderTotal](Machinhanh,[s_ID], [s_OrderTotal_ID], [dt_DayMonth], [m_Ordertotal], [s_Note], [s_Creator], [s_Editor], [dt_Create], [dt_Edit],[b_Employee],[s_EmployeeID]) "
                Query += " values(@Machinhanh,@s_ID, @s_OrderTotal_ID, @dt_DayMonth, @m_Ordertotal, @s_Note, @s_Creator, @s_Editor, @dt_Create, @dt_Edit, @b_Employee, @s_EmployeeID)"
            Else
                blUpdate = True
                Query = "Update [Ls_OrderTotal] set [s_OrderTotal_ID]=@s_OrderTotal_ID, [dt_DayMonth]=@dt_DayMonth,[m_Ordertotal]=@m_Ordertotal, "
                ' The update sets dt_Edit to the server time and leaves dt_Create and Machinhanh
                ' untouched. The @dt_Edit, @dt_Create and @Machinhanh values are only used by the
                ' insert.
                Query += " [s_Note]=@s_Note, [s_Creator]=@s_Creator, [s_Editor]=@s_Editor, [dt_Edit]=getdate(), [s_EmployeeID]=@s_EmployeeID, [b_Employee]=@b_Employee where [s_ID]=@s_ID"
            End If
            Dim arrPara(11) As SqlParameter
            arrPara(0) = New SqlParameter("@s_ID", m.s_ID)
            arrPara(1) = New SqlParameter("@s_OrderTotal_ID", m.s_OrderTotal_ID)
            arrPara(2) = New SqlParameter("@dt_DayMonth", m.dt_DayMonth)
            arrPara(3) = New SqlParameter("@m_Ordertotal", m.m_Ordertotal)
            arrPara(4) = New SqlParameter("@s_Note", m.s_Note)
            arrPara(5) = New SqlParameter("@s_Creator", m.s_Creator)
            arrPara(6) = New SqlParameter("@s_Editor", m.s_Editor)
            arrPara(7) = New SqlParameter("@dt_Create", m.dt_Create)
            arrPara(8) = New SqlParameter("@dt_Edit", m.dt_Edit)
            arrPara(9) = New SqlParameter("@b_Employee", m.b_Employee)
            arrPara(10) = New SqlParameter("@s_EmployeeID", m.s_EmployeeID)
            ' The branch comes from the inherited m_Machinhanh, not from the model.
            arrPara(11) = New SqlParameter("@Machinhanh", m_Machinhanh)
            If execSQL(tran, Query, arrPara) Then
                Dim dalDetail As New DALPR_OrderTotalDetail
                If blUpdate Then
                    ' On update, every existing detail row of the batch is deleted before the
                    ' current list is saved. Orders removed from arrDetail therefore drop out of
                    ' the batch.
                    If Not dalDetail.DELETEDB(m.s_ID, tran) Then
                        tran.Rollback()
                        Return False
                    End If
                End If
                If Not m.arrDetail Is Nothing Then
                    For Each mDetail As Model.MPR_OrderTotalDetail In m.arrDetail
                        ' Each detail is stamped with the header's s_ID, which is new for an
                        ' insert. The rows then link to this batch whatever they held before.
                        mDetail.s_OrderTotal_ID = m.s_ID
                    Next
                    If Not dalDetail.UPDATEDB(m.arrDetail, tran) Then
                        tran.Rollback()
                        Return False
                    End If
                End If
                tran.Commit()
                Return True
            End If
            tran.Rollback()
            Return False
        Catch ex As Exception
            If Not tran Is Nothing Then
                tran.Rollback()
            End If
            WriteLog(ex.Message)
        End Try
    End Function
    Public Function DELETEDB(ByVal ID As String) As Boolean
        Dim Query As String = ""
        Query = "delete from Pr_OrderTotalDetail where s_OrderTotal_ID=@s_ID" & vbCr
        Query += "Delete from Ls_OrderTotal where s_ID=@s_ID"
        Dim arr(0) As SqlParameter
        arr(0) = New SqlParameter("@s_ID", ID)
        If execSQL(Query, arr) Then
            Return True
        Else
        End If
    End Function
    ''' <summary>
    ''' Returns Nothing when the query fails. When no row matches, it returns an empty new model, so
    ''' callers can tell a failure from a missing batch.
    ''' </summary>
    Public Function getInfo(ByVal ID As String) As Model.MLS_OrderTotal
        Dim Query As String = "Select * from LS_OrderTotal where [s_ID]=@s_ID "
        Dim arr(0) As SqlParameter
        arr(0) = New SqlParameter("@s_ID", ID)
        Dim dt As DataTable = getTableSQL(Query, arr)
        If dt Is Nothing Then
            Return Nothing
        End If
        Dim m As New Model.MLS_OrderTotal
        If dt.Rows.Count > 0 Then
            m = setInfo(dt.Rows(0))
        End If
        Return m
    End Function
    ''' <summary>
    ''' Each null column falls back to a default: an empty string, zero, False or the current time.
    ''' Details are loaded by the header's s_ID, matching how UPDATEDB links them.
    ''' </summary>
    Private Function setInfo(ByVal dr As DataRow) As Model.MLS_OrderTotal
        Dim m As New Model.MLS_OrderTotal
        If Not dr Is Nothing Then
            m.s_ID = IsNull(dr("s_ID"), "")
            m.s_OrderTotal_ID = IsNull(dr("s_OrderTotal_ID"), "")
            m.dt_DayMonth = IsNull(dr("dt_DayMonth"), Now)
            m.m_Ordertotal = IsNull(dr("m_Ordertotal"), 0)
            m.s_Note = IsNull(dr("s_Note"), "")
            m.s_Creator = IsNull(dr("s_Creator"), "")
            m.s_Editor = IsNull(dr("s_Editor"), "")
            m.dt_Create = IsNull(dr("dt_Create"), Now)
            m.dt_Edit = IsNull(dr("dt_Edit"), Now)
            m.Machinhanh = IsNull(dr("Machinhanh"), 0)
            m.s_EmployeeID = IsNull(dr("s_EmployeeID"), "")
            m.b_Employee = IsNull(dr("b_Employee"), False)
            Dim dalDT As New DALPR_OrderTotalDetail
            m.arrDetail = dalDT.getInfo(m.s_ID)
        End If
        Return m
    End Function
    Public Function getList(ByVal cseTime As Integer, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String) As DataTable
        Dim Query As String = "exec [sp_getList_Case_OrderTotal] @caseTime,@fromDate,@toDate "
        ' This assignment replaces the stored-procedure text above, so only the SELECT runs.
        Query = "Select ls.*"
        ' Style 111 formats the date as yyyy/mm/dd, for example 2020/03/15.
        Query += " ,DayMonth=CONVERT(nvarchar(15),dt_DayMonth,111) "
        Query += " ,isnull(cn.Code,'') as ChiNhanh_IDchar,isnull(cn.Name,'') as ChinhanhName"
        Query += " From LS_OrderTotal ls"
        ' The left join keeps batches whose branch has no match, with the code and name set to
        ' empty strings.
        Query += " Left join Ls_Chinhanh cn ON ls.Machinhanh=cn.ID"
        ' getQueryDate builds the date condition on ls.dt_DayMonth from cseTime and the two dates.
        ' The leading 1=1 lets that clause and the branch clause be appended with their own
        ' connectors.
        Query += " Where 1=1 " & getQueryDate(cseTime, fromDate, toDate, "ls.dt_DayMonth")
        ' Branch-permission filtering for uid applies only when multi-branch mode is on.
        If m_Multichinhanh Then
            Query += PhanQuyenChinhanh(uid, "ls")

        End If
        Query += " order by ls.dt_DayMonth desc"
        Dim arr(2) As SqlParameter
        arr(0) = New SqlParameter("@fromDate", fromDate)
        arr(1) = New SqlParameter("@toDate", toDate)
        arr(2) = New SqlParameter("@caseTime", cseTime)
        getList = getTableSQL(Query, arr)

    End Function
    ''' <summary>
    ''' Lists the orders belonging to the batch with internal ID ID, joining the detail table to the
    ''' order view.
    ''' </summary>
    Public Function getDetail(ByVal ID As String) As DataTable
        Dim Query As String = "Select v.*"
        Query += " from V_Phieuxuatkho v "
        Query += " JOIN Pr_OrderTotalDetail pr ON pr.s_Order_ID=v.s_ID"
        Query += " where pr.s_OrderTotal_ID=@ID"
        Query += " order by v.dt_OrderDate,v.s_Order_ID asc"
        Dim dt As DataTable = getTableSQL(Query, New SqlParameter() {New SqlParameter("@ID", ID)})
        If Not dt Is Nothing Then
            ' A key on s_ID lets callers find or merge orders by ID in the returned table.
            dt.PrimaryKey = New DataColumn() {dt.Columns("s_ID")}
        End If
        Return dt

    End Function
    ''' <summary>
    ''' Returns orders dated within the range that no batch holds yet. The NOT EXISTS check covers
    ''' every batch, not only the current one.
    ''' </summary>
    Public Function getListOrder(ByVal dtFrom As Date, ByVal dtTo As Date, ByVal Employee As String) As DataTable
        Dim Query As String = "Select * from V_Phieuxuatkho v"
        Query += " Where " & getQueryDate(dtFrom, dtTo, "v.dt_OrderDate")
        ' An empty Employee skips the filter, although the parameter is still passed.
        If Employee <> "" Then
            Query += " AND s_EmployeeID=@s_EmployeeID"
        End If
        Query += " AND Not Exists(Select 1 from Pr_OrderTotalDetail pr where pr.s_Order_ID=v.s_ID)"
        Query += " Order by v.dt_OrderDate"
        Dim dt As DataTable = getTableSQL(Query, New SqlParameter() {New SqlParameter("@s_EmployeeID", Employee)})
        If Not dt Is Nothing Then
            dt.PrimaryKey = New DataColumn() {dt.Columns("s_ID")}
        End If
        Return dt
    End Function
End Class
