' Reads and writes Ls_HoachtoanTamUng rows through the inherited DALSQL helpers and works out an
' employee's outstanding balance. getDebt takes two item IDs from tblConfig and uses them to
' filter the sums it reads from Ls_Outcome and Ls_Income, then subtracts what is already recorded
' in Ls_HoachtoanTamUng. UpdateDB inserts a row when the model's s_ID is empty and updates it
' otherwise, inside a transaction that it commits or rolls back. CheckDulicate lets callers reject
' a Number_ID that another row already uses before they save.
Imports TorbeVia.Model
Imports System.Data.SqlClient
Public Class DAL_HoachtoanTamUng
    Inherits DALSQL

    Public Function getDebt(Emp_ID As String) As Double
        Dim SQL As String = ""
        Dim s_ThuTamUng As String = ""
        Dim s_MethodTU As String = ""
        Dim ds As DataSet
        Dim Ins() As SqlParameter
        ' The two config values choose which outcome and income items count. If tblConfig has no
        ' rows, both stay empty strings and are still bound as parameters.
        Dim tbConfig As DataTable = getTableSQL("Select s_ThuTamUng,s_MethodTU From tblConfig")
        If tbConfig IsNot Nothing AndAlso tbConfig.Rows.Count > 0 Then
            s_ThuTamUng = tbConfig.Rows(0).Item("s_ThuTamUng").ToString
            s_MethodTU = tbConfig.Rows(0).Item("s_MethodTU").ToString
        End If

        ' Three SELECT statements run as one batch, so the dataset holds three single-row tables
        ' in this order. isnull makes each sum 0 when no row matches.
        SQL = "Select isnull(Sum(m_Total),0) as T From Ls_Outcome "
        SQL &= " where  (i_Item_ID=@s_MethodTU OR i_GroupItem_ID=@s_MethodTU)"
        SQL &= " AND s_Object_ID=@Emp_ID"

        SQL &= " Select isnull(Sum(m_Total),0) as T From Ls_Income "
        SQL &= " where  (i_Item_ID=@s_ThuTamUng OR i_GroupItem_ID=@s_ThuTamUng)"
        SQL &= " AND s_Object_ID=@Emp_ID"

        SQL &= " Select isnull(Sum(Total),0) as T From Ls_HoachtoanTamUng "
        SQL &= " Where Emp_ID=@Emp_ID"

        ReDim Ins(2)
        Ins(0) = New SqlParameter("@s_MethodTU", s_MethodTU)
        Ins(1) = New SqlParameter("@s_ThuTamUng", s_ThuTamUng)
        Ins(2) = New SqlParameter("@Emp_ID", Emp_ID)
        ds = getDatasetSQL(SQL, Ins)

        If ds IsNot Nothing Then
            ' The balance is paid out minus paid back minus settled. For example, 10,000,000 -
            ' 2,000,000 - 3,000,000 gives 5,000,000. It goes negative when repayments and
            ' settlements exceed payments.
            Dim debt As Double = CDbl(ds.Tables(0).Rows(0).Item("T") - ds.Tables(1).Rows(0).Item("T") - ds.Tables(2).Rows(0).Item("T"))
            Return debt
        Else
            Return 0
        End If
    End Function

    Public Function CheckDulicate(s_ID As String,Number_ID As String) As Boolean
        Dim CSQL As String = ""
        ' Excluding the row's own s_ID lets an existing record be saved again with its unchanged
        ' Number_ID. An empty s_ID, as for a new row, checks against every row.
        CSQL = "Select count(*) as c from Ls_HoachtoanTamUng where Number_ID=@Number_ID and s_ID<>@s_ID"
        Dim Ins(1) As SqlParameter
        Ins(0) = New SqlParameter("@Number_ID", Number_ID)
        Ins(1) = New SqlParameter("@s_ID", s_ID)
        Dim tb As DataTable = getTableSQL(CSQL, Ins)
        If tb IsNot Nothing Then
            If tb.Rows(0).Item("c") > 0 Then
                Return True
            Else
                Return False
            End If
        Else
            Return False
        End If
    End Function

    Private Function getNextOrdinal() As Integer
        ' On an empty table this returns 1. The method returns 0 only when no table comes back.
        Dim sSQL As String = "Select isnull(Max(Ordinal),0) +1 as M from Ls_HoachtoanTamUng"
        Dim tb As DataTable = getTableSQL(sSQL)
        If tb IsNot Nothing Then
            Return CInt(tb.Rows(0).Item("M"))
        End If
        Return 0
    End Function

    Public Function UpdateDB(ByVal m As M_HoachtoanTamUng) As Boolean
        Dim tran As M_Connection = Me.CreateTransaction

        If tran Is Nothing Then
            Return False
        Else
            Try
                Dim sSQL As String = ""
                ' A non-empty s_ID marks an existing record. The UPDATE leaves Ordinal and
                ' Machinhanh unchanged even though their parameters are supplied.
                If m.s_ID <> "" Then
                    sSQL = "Update [Ls_HoachtoanTamUng] set [Emp_ID]=@Emp_ID, [Number_ID]=@Number_ID, [dtDate]=@dtDate, [Total]=@Total, [Note]=@Note"
                    sSQL += " where [s_ID]=@s_ID"
                Else
                    ' New rows get their ID and Ordinal here. These are written into the caller's
                    ' model, so the caller sees them after a successful insert.
                    m.s_ID = getNewID()
                    m.Ordinal = getNextOrdinal()
                    sSQL = "Insert into [Ls_HoachtoanTamUng](Machinhanh,[s_ID], [Emp_ID], [Number_ID], [dtDate], [Total], [Note], [Ordinal]) values(@Machinhanh,@s_ID, @Emp_ID, @Number_ID, @dtDate, @Total, @Note, @Ordinal)"
                End If

                Dim Ins(7) As SqlParameter
                Ins(0) = New SqlParameter("@s_ID", m.s_ID)
                Ins(1) = New SqlParameter("@Emp_ID", m.Emp_ID)
                Ins(2) = New SqlParameter("@Number_ID", m.Number_ID)
                Ins(3) = New SqlParameter("@dtDate", m.dtDate)
                Ins(4) = New SqlParameter("@Total", m.Total)
                Ins(5) = New SqlParameter("@Note", m.Note)
                Ins(6) = New SqlParameter("@Ordinal", m.Ordinal)
                Ins(7) = New SqlParameter("@Machinhanh", m_Machinhanh)

                ' The transaction is committed only when execSQL reports success. Otherwise the
                ' method returns False.
                If execSQL(tran, sSQL, Ins) Then
                    tran.Commit()
                    Return True
                End If
            Catch ex As Exception
                ' Any exception rolls back the transaction and logs the message, and the method
                ' then returns False.
                If tran IsNot Nothing Then tran.Rollback()
                WriteLog(ex.Message)
            End Try
        End If
        Return False
    End Function

    Public Function getList(cseTime As Integer, fromDate As Date, toDate As Date) As DataTable
        Dim SQL As String = "select e.s_Name as EmpName, t.*,cn.Name as Chinhanh"
        SQL &= " from Ls_HoachtoanTamUng t"
        SQL &= " left join ls_Employees e on t.Emp_ID=e.s_ID "
        ' Left joins keep rows whose employee or branch has no match, with EmpName or Chinhanh
        ' null.
        SQL &= " LEFT JOIN Ls_Chinhanh cn ON t.Machinhanh=cn.ID"
        ' 1=1 keeps the WHERE clause valid whatever dtDate condition getQueryDate appends for
        ' cseTime and the date range.
        SQL &= " where 1=1 " & getQueryDate(cseTime, fromDate, toDate, "dtDate")
        SQL &= " Order by dtDate desc "
        Dim Ins(1) As SqlParameter
        Ins(0) = New SqlParameter("@fromDate", fromDate)
        Ins(1) = New SqlParameter("@toDate", toDate)
        Return getTableSQL(SQL, Ins)
    End Function

    Public Function getInfo(ByVal s_ID As String) As M_HoachtoanTamUng
        Dim m As New M_HoachtoanTamUng
        Dim Ins(0) As SqlParameter
        Dim SQL As String = "select * from Ls_HoachtoanTamUng where s_ID=@s_ID"
        Ins(0) = New SqlParameter("@s_ID", s_ID)
        Dim tb As DataTable = getTableSQL(SQL, Ins)
        ' When no row matches, the new model is returned unfilled. Null columns map to "", 0 or
        ' the fixed 1900 date.
        If Not IsNothing(tb) AndAlso tb.Rows.Count > 0 Then
            m.s_ID = IsNull(tb.Rows(0).Item("s_ID"), "")
            m.Emp_ID = IsNull(tb.Rows(0).Item("Emp_ID"), "")
            m.Number_ID = IsNull(tb.Rows(0).Item("Number_ID"), "")
            m.dtDate = IsNull(tb.Rows(0).Item("dtDate"), CDate("1900-1-1"))
            m.Total = IsNull(tb.Rows(0).Item("Total"), 0)
            m.Note = IsNull(tb.Rows(0).Item("Note"), "")
            m.Ordinal = IsNull(tb.Rows(0).Item("Ordinal"), 0)
            m.Machinhanh = IsNull(tb.Rows(0).Item("Machinhanh"), 0)
        End If
        Return m
    End Function

    Public Function DeleteDB(ByVal s_ID As String) As Boolean
        Dim sSQL As String = "delete from Ls_HoachtoanTamUng where s_ID=@s_ID"
        Dim Ins(0) As SqlParameter
        Ins(0) = New SqlParameter("@s_ID", s_ID)
        ' The delete runs outside any transaction, unlike UpdateDB, and returns whatever execSQL
        ' reports.
        If execSQL(sSQL, Ins) = True Then
            Return True
        Else
            Return False
        End If
    End Function


End Class
