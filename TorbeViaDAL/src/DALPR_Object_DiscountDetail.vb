' Reads and writes the detail rows of a discount through the SQL helpers inherited from DALSQL.
' UPDATEDB inserts each item through the private UPDATE and, at the first failed insert, passes
' that item's discount ID to DELETEDB before returning False. getList loads a discount's rows
' through a stored procedure and maps them onto model objects. CheckDulicate counts rows in a view
' for the same product whose date range overlaps a given one.
Imports TorbeVia.Model
Imports System.Data.SqlClient
Imports System.Data

Public Class DALPR_Object_DiscountDetail
    Inherits DALSQL

#Region "INSERT UPDATE"
    ''' <summary>
    ''' Builds a parameter for every model field, but the INSERT text names only the discount,
    ''' product, revenue bounds, percentage and note.
    ''' </summary>
    Private Function UPDATE(ByVal m As MPR_Object_DiscountDetail) As Boolean
        Dim Sql As String

        Sql = "Insert into [PR_Object_DiscountDetail]([s_Discount_ID], [s_Product_ID], [m_MinREvenue], [m_MaxREvenue], [f_Percentage], [s_Note]) values(@s_Discount_ID, @s_Product_ID, @m_MinREvenue, @m_MaxREvenue, @f_Percentage, @s_Note)"
        Dim p(7) As SqlParameter
        p(0) = New SqlParameter("@s_ID", m.s_ID)
        p(1) = New SqlParameter("@s_Discount_ID", m.s_Discount_ID)
        p(2) = New SqlParameter("@s_Product_ID", m.s_Product_ID)
        p(3) = New SqlParameter("@m_MinREvenue", m.m_MinREvenue)
        p(4) = New SqlParameter("@m_MaxREvenue", m.m_MaxREvenue)
        p(5) = New SqlParameter("@f_Percentage", m.f_Percentage)
        p(6) = New SqlParameter("@s_Note", m.s_Note)
        p(7) = New SqlParameter("@i_Ordinal", m.i_Ordinal)
        Return execSQL(Sql, p)
    End Function

    ''' <summary>
    ''' A Nothing list counts as success and Nothing items are skipped; processing stops at the
    ''' first insert that returns False.
    ''' </summary>
    Public Function UPDATEDB(ByVal arr As IList(Of MPR_Object_DiscountDetail)) As Boolean
        If arr Is Nothing Then Return True
        For Each m As MPR_Object_DiscountDetail In arr
            If Not m Is Nothing Then
                If UPDATE(m) = False Then
                    DELETEDB(m.s_Discount_ID)
                    Return False
                End If
            End If
        Next
        Return True
    End Function

    Public Function CheckDulicate(ByVal Product_ID As String, ByVal s_Discount_ID As String, ByVal fromDate As Date, ByVal toDate As Date) As Boolean
        Dim Sql As String
        ' With a discount ID, that discount's own rows are left out of the count, so re-checking
        ' an existing discount does not match itself.
        If s_Discount_ID <> "" Then
            Sql = "Select count(*) as C from [V_Object_DiscountDetail] "
            Sql += " where [s_Product_ID]=@s_Product_ID and "
            Sql += "("
            ' Overlap is judged in whole days: this line catches fromDate inside an existing
            ' range, the next toDate inside one, and the third a new range that encloses one.
            Sql += " (Datediff(day,dt_FromDate,@fromDate)>=0 and Datediff(day,dt_ToDate,@fromDate)<=0)"
            Sql += " or (Datediff(day,dt_FromDate,@toDate)>=0 and Datediff(day,dt_ToDate,@toDate)<=0)"
            ' Example: existing range 5–10 and new range 1–20 fail the first two tests, but
            ' DATEDIFF(day, 5, 1) = -4 and DATEDIFF(day, 10, 20) = 10 satisfy this one, so the row
            ' is counted.
            Sql += " or (Datediff(day,dt_FromDate,@fromDate)<=0 and Datediff(day,dt_ToDate,@toDate)>=0)"
            Sql += ")"
            Sql += " and [s_Discount_ID]<>@s_Discount_ID"
        Else
            Sql = "Select count(*) as C from [V_Object_DiscountDetail] "
            Sql += " where [s_Product_ID]=@s_Product_ID and "
            Sql += "("
            Sql += " (Datediff(day,dt_FromDate,@fromDate)>=0 and Datediff(day,dt_ToDate,@fromDate)<=0)"
            Sql += " or (Datediff(day,dt_FromDate,@toDate)>=0 and Datediff(day,dt_ToDate,@toDate)<=0)"
            Sql += " or (Datediff(day,dt_FromDate,@fromDate)<=0 and Datediff(day,dt_ToDate,@toDate)>=0)"
            Sql += ")"
        End If
        Dim p(3) As SqlParameter
        p(0) = New SqlParameter("@s_Product_ID", Product_ID)
        p(1) = New SqlParameter("@s_Discount_ID", s_Discount_ID)
        p(2) = New SqlParameter("@fromDate", fromDate)
        p(3) = New SqlParameter("@toDate", toDate)

        Dim dt As DataTable
        dt = getTableSQL(Sql, p)
        ' A missing result table is reported as no overlap.
        If dt Is Nothing Then
            Return False
        Else
            If dt.Rows(0)("c") > 0 Then
                Return True
            Else
                Return False
            End If
        End If
    End Function

    Public Function DELETEDB(ByVal s_Discount_ID As String) As Boolean
        Dim Sql As String
        Sql = "Exec sp_Delete_Object_DiscountDetail @ID"
        Dim p(0) As SqlParameter
        p(0) = New SqlParameter("@ID", s_Discount_ID)

        Return execSQL(Sql, p)
    End Function

    Public Function getList(ByVal s_Discount_ID As String) As IList(Of MPR_Object_DiscountDetail)
        Dim Sql As String
        Sql = "Exec sp_getList_Object_DiscountDetail @ID"
        Dim p(0) As SqlParameter
        p(0) = New SqlParameter("@ID", s_Discount_ID)
        Dim dt As DataTable
        dt = getTableSQL(Sql, p)
        Dim arr As New List(Of MPR_Object_DiscountDetail)
        If Not dt Is Nothing Then
            For Each dr As DataRow In dt.Rows
                Dim m As New MPR_Object_DiscountDetail
                ' Null columns become empty strings or zero, so callers never see DBNull.
                m.s_ID = IsNull(dr("s_ID"), "")
                m.s_Discount_ID = IsNull(dr("s_Discount_ID"), "")
                m.s_Product_ID = IsNull(dr("s_Product_ID"), "")
                m.m_MinREvenue = IsNull(dr("m_MinREvenue"), 0)
                m.m_MaxREvenue = IsNull(dr("m_MaxREvenue"), 0)
                m.f_Percentage = IsNull(dr("f_Percentage"), 0)
                m.s_Note = IsNull(dr("s_Note"), "")
                m.i_Ordinal = CDec(IsNull(dr("i_Ordinal"), 0))
                arr.Add(m)
            Next
        End If

        Return arr
    End Function

#End Region

End Class
