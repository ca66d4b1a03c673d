' Maintains discount programs in LS_DiscountSub, each tied to an s_ObjectID, a date range and a
' validity flag, together with their tier rows handled by DALPR_DiscountDetail. UPDATEDB rejects a
' conflicting program through checkDuplicate, writes the header, then replaces the header's detail
' rows; a newly inserted header is deleted again when a later step fails. Read methods turn rows
' into MLS_DiscountSub through setInfo, which also loads the tiers. The sale functions take a
' revenue, a date and an object, find the highest tier the revenue reaches, and return its
' discount values or its enclosed products.
Imports TorbeVia.Model
Imports System.Data.SqlClient

Public Class DALLS_DiscountSub
    Inherits DALSQL
#Region "Update Database"
    ''' <summary>
    ''' The steps run in a fixed order: duplicate check, header write, delete of the old details,
    ''' save of the new details. The detail steps need the header's s_ID to exist first. isBranch
    ''' stays False for every detail call.
    ''' </summary>
    Public Function UPDATEDB(ByVal m As MLS_DiscountSub) As Boolean
        Dim sql As String = ""
        Dim p() As SqlParameter
        Dim isBranch As Boolean = False
        If checkDuplicate(m.s_ID, m.d_FromDate, m.d_ToDate, m.s_ObjectID) Then
            Return False
        End If
        ' Captured before s_ID is filled in on the next lines, because the rollback branches below
        ' depend on knowing whether the header was inserted here.
        Dim isNew As Boolean = (m.s_ID = "")
        If m.s_ID = "" Then
            m.s_ID = getNewID()
            sql = "Insert into [LS_DiscountSub]([s_ID], [s_Name], [s_ObjectID], [d_FromDate], [d_ToDate], [s_Note],[b_Valid]) "
            sql += " values(@s_ID, @s_Name, @s_ObjectID, @d_FromDate, @d_ToDate, @s_Note, @b_Valid)"
        Else
            sql = "Update [LS_DiscountSub] set [s_Name]=@s_Name, [s_ObjectID]=@s_ObjectID, "
            sql += "    [d_FromDate]=@d_FromDate, [d_ToDate]=@d_ToDate, [s_Note]=@s_Note, [b_Valid]=@b_Valid "
            sql += " Where [s_ID]=@s_ID"
        End If
        ' ReDim p(7) makes eight parameters; neither statement references @i_Ordinal.
        ReDim p(7)
        p(0) = New SqlParameter("@s_ID", m.s_ID)
        p(1) = New SqlParameter("@s_Name", m.s_Name)
        p(2) = New SqlParameter("@s_ObjectID", m.s_ObjectID)
        p(3) = New SqlParameter("@d_FromDate", m.d_FromDate)
        p(4) = New SqlParameter("@d_ToDate", m.d_ToDate)
        p(5) = New SqlParameter("@s_Note", m.s_Note)
        p(6) = New SqlParameter("@i_Ordinal", m.i_Ordinal)
        p(7) = New SqlParameter("@b_Valid", m.b_Valid)
        If execSQL(sql, p) Then
            Dim daloperator As New DALPR_DiscountDetail
            ' Any failure in the detail step deletes the header by s_ID only when it was just
            ' inserted; an existing header is kept.
            If daloperator.DELETEDB(m.s_ID, isBranch) = False Then
                If isNew Then DELETEDB(m.s_ID)
                Return False
            End If
            ' Each tier gets s_Discount_ID set to the header key before saving, so a newly
            ' generated key reaches the details. When arrDiscount is Nothing, the old details are
            ' still removed and none are added.
            If Not m.arrDiscount Is Nothing Then
                For Each oPR As MPR_DiscountDetail In m.arrDiscount
                    oPR.s_Discount_ID = m.s_ID
                Next
                If daloperator.UPDATEDB(m.arrDiscount, isBranch) = False Then
                    If isNew Then DELETEDB(m.s_ID)
                    Return False
                End If
            End If
            Return True
        Else
            ' A failed header save runs the delete by s_ID only for a new program, so an existing
            ' row is kept.
            If isNew Then DELETEDB(m.s_ID)
            Return False
        End If
    End Function

#End Region
#Region "Delete Database"
    ''' <summary>
    ''' Removes only the header row; detail rows are handled by DALPR_DiscountDetail.
    ''' </summary>
    Public Function DELETEDB(ByVal ID As String) As Boolean
        Dim sql As String = " Delete from [LS_DiscountSub] where [s_ID]=@ID"
        Dim p(0) As SqlParameter
        p(0) = New SqlParameter("@ID", ID)
        Return execSQL(sql, p)
    End Function
    ''' <summary>
    ''' The program's own s_ID is passed so the procedure can tell the row being edited apart from
    ''' other rows. True only when the first row's C is above zero; no table gives False.
    ''' </summary>
    Public Function checkDuplicate(ByVal s_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal s_ObjectID As String) As Boolean
        Dim param(3) As SqlParameter
        param(0) = New SqlParameter("@s_ID", s_ID)
        param(1) = New SqlParameter("@fromDate", fromDate)
        param(2) = New SqlParameter("@toDate", toDate)
        param(3) = New SqlParameter("@s_ObjectID", s_ObjectID)
        Dim sql As String = ""
        sql = "Exec sp_checkDuplicate_DiscountSub @s_ID, @fromDate, @toDate, @s_ObjectID"
        Dim dt As DataTable = getTableSQL(sql, param)
        If dt IsNot Nothing Then
            If dt.Rows(0)("C") > 0 Then
                Return True
            End If
        End If
        Return False
    End Function
#End Region
#Region "Get Data"
    Public Function getList() As DataTable
        Dim sql As String = "exec sp_getList_DiscountSub"
        Return getTableSQL(sql)
    End Function
    ''' <summary>
    ''' Same as getList, limited by a date range passed to sp_getList_DiscountSub_fromToDate.
    ''' </summary>
    Public Function getList(ByVal fromDate As Date, ByVal toDate As Date) As DataTable
        Dim sql As String = "sp_getList_DiscountSub_fromToDate @fromDate,@toDate"
        Dim param(1) As SqlParameter
        param(0) = New SqlParameter("@fromDate", fromDate)
        param(1) = New SqlParameter("@toDate", toDate)
        Return getTableSQL(sql, param)
    End Function
    ''' <summary>
    ''' Returns Nothing when the query fails and an empty list when there are no rows. Each row also
    ''' costs one detail query through setInfo.
    ''' </summary>
    Public Function getListArr() As IList(Of MLS_DiscountSub)
        Dim dt As DataTable = getList()
        If dt Is Nothing Then Return Nothing
        Dim arr As New List(Of MLS_DiscountSub)
        For Each dr As DataRow In dt.Rows
            arr.Add(setInfo(dr))
        Next
        Return arr
    End Function
    Public Function getListArr(ByVal fromDate As Date, ByVal toDate As Date) As IList(Of MLS_DiscountSub)
        Dim dt As DataTable = getList(fromDate, toDate)
        If dt Is Nothing Then Return Nothing
        Dim arr As New List(Of MLS_DiscountSub)
        For Each dr As DataRow In dt.Rows
            arr.Add(setInfo(dr))
        Next
        Return arr
    End Function

    ''' <summary>
    ''' Nothing means the query failed. A blank MLS_DiscountSub means no program has that ID.
    ''' </summary>
    Public Function getInfo(ByVal ID As String) As MLS_DiscountSub
        Dim sql As String = "Exec sp_getInfo_DiscountSub @ID"
        Dim p(0) As SqlParameter
        p(0) = New SqlParameter("@ID", ID)
        Dim dt As DataTable = getTableSQL(sql, p)
        If dt Is Nothing Then Return Nothing
        Dim m As New MLS_DiscountSub
        If dt.Rows.Count > 0 Then
            m = setInfo(dt.Rows(0))
        End If
        Return m
    End Function
    ''' <summary>
    ''' Copies the header columns, then loads the tiers for that s_ID from DALPR_DiscountDetail. A
    ''' Nothing row gives a blank object with no tiers.
    ''' </summary>
    Private Function setInfo(ByVal dr As DataRow) As MLS_DiscountSub
        Dim m As New MLS_DiscountSub
        Dim isBranch As Boolean = False
        If Not dr Is Nothing Then
            m.s_ID = IsNull(dr("s_ID"), "")
            m.s_Name = IsNull(dr("s_Name"), "")
            m.s_ObjectID = IsNull(dr("s_ObjectID"), "")
            m.d_FromDate = IsNull(dr("d_FromDate"), "")
            m.d_ToDate = IsNull(dr("d_ToDate"), "")
            m.s_Note = IsNull(dr("s_Note"), "")
            m.i_Ordinal = IsNull(dr("i_Ordinal"), "")
            m.b_Valid = IsNull(dr("b_Valid"), "")
            Dim daloperator As New DALPR_DiscountDetail
            m.arrDiscount = daloperator.getInfo(m.s_ID, isBranch)
        End If
        Return m
    End Function
    ''' <summary>
    ''' Inserts an all-groups row at index 0 with s_ID "0" and m_SelectAll as both code and name.
    ''' </summary>
    Function getListGroup() As DataTable
        Dim dalGroup As New DALLS_ProductGroups
        Dim dt As DataTable = dalGroup.getList()
        Dim row As DataRow = dt.NewRow
        row.Item("s_ID") = "0"
        row.Item("s_ProductGroup_ID") = m_SelectAll
        row.Item("s_Name") = m_SelectAll
        dt.Rows.InsertAt(row, 0)
        Return dt
    End Function

    Function GetLevel(ByVal s_ID As String) As DataTable
        Dim sql As String = " Select * from PR_DiscountDetailSub where s_Discount_ID=@s_ID"
        Dim param(0) As SqlParameter
        param(0) = New SqlParameter("@s_ID", s_ID)
        Dim dt As DataTable = getTableSQL(sql, param)
        If dt Is Nothing Then Return Nothing
        Return dt
    End Function

    Function GetProductEnclose(ByVal s_DiscountDetail_ID As String) As DataTable
        Dim sql As String = " Select * from V_DiscountDetail_EncloseSub where s_DiscountDetail_ID=@s_ID"
        Dim param(0) As SqlParameter
        param(0) = New SqlParameter("@s_ID", s_DiscountDetail_ID)
        Dim dt As DataTable = getTableSQL(sql, param)
        If dt Is Nothing Then Return Nothing
        Return dt
    End Function

#End Region
#Region "Function Sale"
    ''' <summary>
    ''' Returns a one-row table with Per and Money. Example: tiers at minimum revenue 1000 and 5000
    ''' with revenue 3000 leave only the 1000 tier after filtering, and its f_Percentage and
    ''' m_Discount are returned. With no qualifying tier, both values stay 0.
    ''' </summary>
    Function getDiscount(ByVal m_Revenue As Double, ByVal dt_Date As Date, ByVal s_ObjectID As String) As DataTable
        Dim param(2) As SqlParameter
        param(0) = New SqlParameter("@m_Revenue", m_Revenue)
        param(1) = New SqlParameter("@dt_Date", dt_Date)
        param(2) = New SqlParameter("@s_ObjectID", s_ObjectID)
        Dim sql As String = ""
        sql += "SELECT pr.* FROM LS_DiscountSub ls, PR_DiscountDetailSub pr"
        ' Day-level datediff makes both ends inclusive and ignores time of day: dt_Date must fall
        ' on or after the from-date's day and on or before the to-date's day.
        sql += " WHERE ls.s_id=pr.s_discount_id and datediff(day,d_fromdate,@dt_Date)>=0 and"
        sql += " datediff(day,d_todate,@dt_Date)<=0 and ls.b_Valid=1 and pr.m_minrevenue<=@m_Revenue"
        sql += " and ls.s_ObjectID=@s_ObjectID"
        ' Sorting by minimum revenue descending puts the highest tier the revenue reaches in row
        ' 0, which is the only row read below.
        sql += " order by pr.m_minrevenue desc"
        Dim dtResult As New DataTable
        dtResult.Columns.Add("Per", GetType(Double))
        dtResult.Columns.Add("Money", GetType(Double))
        Dim row As DataRow = dtResult.NewRow
        row(0) = 0
        row(1) = 0
        Dim dt As DataTable = getTableSQL(sql, param)
        If dt IsNot Nothing Then
            If dt.Rows.Count > 0 Then
                row(0) = dt.Rows(0)("f_Percentage")
                row(1) = dt.Rows(0)("m_Discount")
            End If
        End If
        dtResult.Rows.Add(row)
        Return dtResult
    End Function
    ''' <summary>
    ''' The subquery picks the single highest qualifying tier with the same date, validity and
    ''' revenue rules as getDiscount. The enclosed product rows returned all belong to that one
    ''' tier.
    ''' </summary>
    Function getDiscountProduct(ByVal m_Revenue As Double, ByVal dt_Date As Date, ByVal s_ObjectID As String) As DataTable
        Dim param(2) As SqlParameter
        param(0) = New SqlParameter("@m_Revenue", m_Revenue)
        param(1) = New SqlParameter("@dt_Date", dt_Date)
        param(2) = New SqlParameter("@s_ObjectID", s_ObjectID)
        Dim sql As String = ""
        sql += "SELECT prd.* from PR_DiscountDetail_EncloseSub prd WHERE prd.s_DiscountDetail_ID in ("
        sql += " Select top 1 pr.s_ID"
        sql += " from LS_DiscountSub ls left join PR_DiscountDetailSub pr on ls.s_ID=pr.s_Discount_ID"
        sql += " where datediff(day,d_fromdate,@dt_Date)>=0 and datediff(day,d_todate,@dt_Date)<=0 and "
        sql += " b_Valid=1 and m_MinRevenue<=@m_Revenue and ls.s_ObjectID = @s_ObjectID order by pr.m_MinRevenue desc )"
        Dim dt As DataTable = getTableSQL(sql, param)
        Return dt
    End Function
    'check chương trình khuyến mãi
    Function checkDiscount(ByVal dt_Date As Date, ByVal s_ObjectID As String) As Boolean
        ' True when at least one valid program for s_ObjectID covers dt_Date, using the same
        ' inclusive day rules; no table gives False.
        Dim sql As String = ""
        sql += "SELECT count(*) as num FROM LS_DiscountSub"
        sql += " WHERE datediff(day,d_fromdate,@dt_Date)>=0 and"
        sql += " datediff(day,d_todate,@dt_Date)<=0 and b_Valid=1 and s_ObjectID=@s_ObjectID "
        Dim param(1) As SqlParameter
        param(0) = New SqlParameter("@dt_Date", dt_Date)
        param(1) = New SqlParameter("@s_ObjectID", s_ObjectID)
        Dim dt As DataTable = getTableSQL(sql, param)
        If dt IsNot Nothing Then
            ' The count query always returns one row, so row 0 is read directly.
            If dt.Rows(0)("num") > 0 Then
                Return True
            End If
        End If
        Return False
    End Function
#End Region
End Class
