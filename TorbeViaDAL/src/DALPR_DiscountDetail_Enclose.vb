' Inserts, deletes and reads enclose rows, the product lines attached to a discount detail through
' s_DiscountDetail_ID. isCus True uses PR_DiscountDetail_Enclose and stored procedures, while
' False uses the EncloseSub table for writes and the V_DiscountDetail_EncloseSub view for reads.
' Callers must set s_DiscountDetail_ID before UPDATEDB, because the insert writes it exactly as
' given.
Imports System.Data.SqlClient
Public Class DALPR_DiscountDetail_Enclose
    Inherits DALSQL

#Region "--/ UPDATE /-- "
    ''' <summary>
    ''' Always inserts, and overwrites m.s_ID with a new ID from getNewID before building the
    ''' statement. Calling it twice for the same model therefore creates two rows with different
    ''' IDs.
    ''' </summary>
    Private Function UPDATE(ByVal m As Model.MPR_DiscountDetail_Enclose, ByVal isCus As Boolean) As Boolean
        Dim strSQL As String = ""
        m.s_ID = getNewID()
        strSQL = "Insert into [PR_DiscountDetail_Enclose]("
        If isCus = False Then
            strSQL = "Insert into [PR_DiscountDetail_EncloseSub]("
        End If
        strSQL = strSQL & " [s_ID], [s_DiscountDetail_ID], [s_Product_ID], "
        strSQL = strSQL & "    [f_Quantity], [s_Note]) "
        strSQL = strSQL & " values(@s_ID, @s_DiscountDetail_ID, @s_Product_ID, @f_Quantity, @s_Note)"
        Dim arrPara(6) As SqlParameter
        arrPara(0) = New SqlParameter("@s_ID", m.s_ID)
        arrPara(1) = New SqlParameter("@s_DiscountDetail_ID", m.s_DiscountDetail_ID)
        arrPara(2) = New SqlParameter("@s_Product_ID", m.s_Product_ID)
        arrPara(4) = New SqlParameter("@f_Quantity", m.f_Quantity)
        arrPara(5) = New SqlParameter("@s_Note", m.s_Note)
        arrPara(6) = New SqlParameter("@i_Ordinal", m.i_Ordinal)
        Return execSQL(strSQL, arrPara)
    End Function
    ''' <summary>
    ''' Inserts in list order and skips Nothing entries. It returns False at the first failed insert
    ''' and leaves earlier rows in place. An empty list writes nothing and returns True.
    ''' </summary>
    Public Function UPDATEDB(ByVal Arrm As IList(Of Model.MPR_DiscountDetail_Enclose), ByVal isCus As Boolean) As Boolean
        For Each m As Model.MPR_DiscountDetail_Enclose In Arrm
            If m Is Nothing = False Then
                If UPDATE(m, isCus) = False Then
                    Return False
                End If
            End If
        Next
        Return True
    End Function
#End Region

    ''' <summary>
    ''' Deletes every enclose row of one detail. It uses the stored procedure when isCus is True and
    ''' deletes directly from the Sub table otherwise.
    ''' </summary>
    Public Function DELETEDB(ByVal s_DiscountDetail_ID As String, ByVal isCus As Boolean) As Boolean
        Dim strSQL As String = "Exec sp_Delete_DiscountDetail_Enclose @s_DiscountDetail_ID"
        If isCus = False Then
            strSQL = " Delete from [PR_DiscountDetail_EncloseSub] where [s_DiscountDetail_ID]=@s_DiscountDetail_ID"
        End If
        Dim arrPara(0) As SqlParameter
        arrPara(0) = New SqlParameter("@s_DiscountDetail_ID", s_DiscountDetail_ID)
        Return execSQL(strSQL, arrPara)
    End Function

    ''' <summary>
    ''' Returns one model per row, sorted by i_Ordinal on the isCus False path. Text columns fall
    ''' back to "" and numbers to 0 through IsNull. A detail with no enclose rows yields an empty
    ''' list rather than Nothing.
    ''' </summary>
    Public Function getInfo(ByVal s_DiscountDetail_ID As String, ByVal isCus As Boolean) As IList(Of Model.MPR_DiscountDetail_Enclose)
        Dim strSQL As String = "Exec sp_getInfo_DiscountDetail_Enclose @s_DiscountDetail_ID"
        If isCus = False Then
            strSQL = "  Select * from [V_DiscountDetail_EncloseSub] where [s_DiscountDetail_ID]=@s_DiscountDetail_ID Order by i_Ordinal asc  "
        End If
        Dim arrPara(0) As SqlParameter
        arrPara(0) = New SqlParameter("@s_DiscountDetail_ID", s_DiscountDetail_ID)
        Dim dt As DataTable = getTableSQL(strSQL, arrPara)
        Dim ArrInfo As New List(Of Model.MPR_DiscountDetail_Enclose)
        For i As Integer = 0 To dt.Rows.Count - 1
            If dt Is Nothing = False Then
                If dt.Rows.Count > 0 Then
                    Dim m As New Model.MPR_DiscountDetail_Enclose
                    m.s_ID = IsNull(dt.Rows(i)("s_ID"), "")
                    m.s_DiscountDetail_ID = IsNull(dt.Rows(i)("s_DiscountDetail_ID"), "")

                    m.s_Product_ID = IsNull(dt.Rows(i)("s_Product_ID"), "")
                    ' UPDATE never writes Product_IDchar or Product_Name, so the result set must
                    ' supply these columns by name. For isCus False they come from the view, and
                    ' otherwise from the procedure. If a column is absent, the DataRow indexer
                    ' throws.
                    m.Product_IDchar = IsNull(dt.Rows(i)("Product_IDchar"), "")
                    m.Product_Name = IsNull(dt.Rows(i)("Product_Name"), "")
                    m.f_Quantity = IsNull(dt.Rows(i)("f_Quantity"), 0)
                    m.s_Note = IsNull(dt.Rows(i)("s_Note"), "")
                    m.i_Ordinal = IsNull(dt.Rows(i)("i_Ordinal"), 0)
                    ArrInfo.Add(m)
                End If
            End If
        Next
        Return ArrInfo
    End Function
End Class
