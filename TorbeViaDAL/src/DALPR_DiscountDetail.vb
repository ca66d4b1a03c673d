' Saves and loads discount detail rows, each carrying a nested list of enclose rows that
' DALPR_DiscountDetail_Enclose handles. The isCus flag picks the storage. True uses
' PR_DiscountDetail and its stored procedures, and False uses PR_DiscountDetailSub with inline
' SQL. Saving inserts each detail under a fresh ID and then stamps that ID onto the detail's
' enclose rows before inserting them, so a parent must be written before its children. Loading
' works the other way, running one enclose query per detail row read.
Imports System.Data.SqlClient
Public Class DALPR_DiscountDetail
    Inherits DALSQL
    ''' <summary>
    ''' Despite its name this always inserts. It first replaces m.s_ID with a new ID from getNewID,
    ''' and UPDATEDB reads that value back afterwards.
    ''' </summary>
    Private Function UPDATE(ByVal m As Model.MPR_DiscountDetail, ByVal isCus As Boolean) As Boolean
        m.s_ID = getNewID()
        Dim SQL As String
        SQL = " Insert into [PR_DiscountDetail]("
        If isCus = False Then
            SQL = " Insert into [PR_DiscountDetailSub]("
        End If
        SQL = SQL & " [s_ID], [s_Discount_ID], [m_MinRevenue], [f_Percentage], "
        SQL = SQL & "    [m_Discount], [s_Note]) "
        SQL = SQL & " values(@s_ID, @s_Discount_ID, @m_MinRevenue, @f_Percentage, @m_Discount, @s_Note)"
        Dim arrPara(6) As SqlParameter
        arrPara(0) = New SqlParameter("@s_ID", m.s_ID)
        arrPara(1) = New SqlParameter("@s_Discount_ID", m.s_Discount_ID)
        arrPara(2) = New SqlParameter("@m_MinRevenue", m.m_MinRevenue)
        arrPara(3) = New SqlParameter("@f_Percentage", m.f_Percentage)
        arrPara(4) = New SqlParameter("@m_Discount", m.m_Discount)
        arrPara(5) = New SqlParameter("@s_Note", m.s_Note)
        arrPara(6) = New SqlParameter("@i_Ordinal", m.i_Ordinal)

        Return execSQL(SQL, arrPara)
    End Function
    ''' <summary>
    ''' Walks the list in order and skips Nothing entries. It returns False at the first failed
    ''' insert, and rows written before that point are not removed here. A detail whose arrEnclose
    ''' is Nothing is saved without children, and an empty list returns True.
    ''' </summary>
    Public Function UPDATEDB(ByVal Arrm As IList(Of Model.MPR_DiscountDetail), ByVal isCus As Boolean) As Boolean
        For Each m As Model.MPR_DiscountDetail In Arrm
            If m Is Nothing = False Then
                If UPDATE(m, isCus) = False Then
                    Return False
                End If
                If m.arrEnclose Is Nothing = False Then
                    ' m.s_ID now holds the ID that UPDATE just assigned, so each enclose row is
                    ' linked to its freshly inserted parent.
                    For i As Integer = 0 To m.arrEnclose.Count - 1
                        m.arrEnclose.Item(i).s_DiscountDetail_ID = m.s_ID
                    Next
                    Dim _chandle As New DALPR_DiscountDetail_Enclose
                    If _chandle.UPDATEDB(m.arrEnclose, isCus) = False Then
                        Return False
                    End If
                End If
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Removes every detail of one discount. With isCus True the stored procedure does the work,
    ''' and with False only PR_DiscountDetailSub rows are deleted.
    ''' </summary>
    Public Function DELETEDB(ByVal s_Discount_ID As String, ByVal isCus As Boolean) As Boolean
        Dim strSQL As String = ""
        strSQL = "Exec sp_Delete_DiscountDetail @s_Discount_ID"
        If isCus = False Then
            strSQL = "Delete from [PR_DiscountDetailSub] where [s_Discount_ID]=@s_Discount_ID"
        End If
        Dim arrPara(0) As SqlParameter
        arrPara(0) = New SqlParameter("@s_Discount_ID", s_Discount_ID)
        Return execSQL(strSQL, arrPara)
    End Function

    ''' <summary>
    ''' Builds one model per returned row. For isCus False the rows arrive sorted by i_Ordinal. Text
    ''' columns fall back to "" and numeric ones to 0 through IsNull.
    ''' </summary>
    Public Function getInfo(ByVal s_Discount_ID As String, ByVal isCus As Boolean) As IList(Of Model.MPR_DiscountDetail)
        Dim strSQL As String = "Exec sp_getInfo_DiscountDetail @s_Discount_ID"
        If isCus = False Then
            strSQL = "Select * from PR_DiscountDetailSub where [s_Discount_ID]=@s_Discount_ID Order by i_Ordinal asc"
        End If
        Dim arrPara(0) As SqlParameter
        arrPara(0) = New SqlParameter("@s_Discount_ID", s_Discount_ID)
        Dim dt As DataTable = getTableSQL(strSQL, arrPara)
        Dim ArrInfo As New List(Of Model.MPR_DiscountDetail)
        For i As Integer = 0 To dt.Rows.Count - 1
            If dt Is Nothing = False Then
                If dt.Rows.Count > 0 Then
                    Dim m As New Model.MPR_DiscountDetail
                    m.s_ID = IsNull(dt.Rows(i)("s_ID"), "")
                    m.s_Discount_ID = IsNull(dt.Rows(0)("s_Discount_ID"), "")
                    m.m_MinRevenue = IsNull(dt.Rows(i)("m_MinRevenue"), 0)
                    m.f_Percentage = IsNull(dt.Rows(i)("f_Percentage"), 0)
                    m.m_Discount = IsNull(dt.Rows(i)("m_Discount"), 0)
                    m.s_Note = IsNull(dt.Rows(i)("s_Note"), "")
                    m.i_Ordinal = IsNull(dt.Rows(i)("i_Ordinal"), 0)
                    ' Each detail runs its own enclose query, so a discount with five details
                    ' costs six queries in total.
                    Dim _chandle As New DALPR_DiscountDetail_Enclose
                    m.arrEnclose = _chandle.getInfo(m.s_ID, isCus)
                    ArrInfo.Add(m)
                End If
            End If
        Next
        Return ArrInfo
    End Function
End Class
