' Reads and writes rows of Ls_TransCurr through the inherited DALSQL helpers, and keeps the
' Ls_Outcome and Ls_Income rows linked to them by s_TransCurr in step. UpdateDB and DeleteDB each
' open a transaction with CreateTransaction and run their main statement and DeleteOutInc on that
' same connection. They commit only when every step returns True, and roll back otherwise. The
' other methods are single reads or single writes outside any transaction, including the upload
' pair getListUpload and UpdateStateUpload, which read rows and set their b_IsSend flag.
Imports TorbeVia.Model
Imports System.Data.SqlClient

Public Class DAL_TransCurr
    Inherits DALSQL
    ''' <summary>
    ''' Returns True when s_NumberID is free. When s_ID is given, that row is excluded from the
    ''' count, so an edited record does not clash with itself. For example, editing record A that
    ''' keeps number 5 counts 0 and returns True, while a new record numbered 5 when 5 is already
    ''' stored counts 1 and returns False. A Nothing table is treated as free.
    ''' </summary>
    Public Function CheckDulicate(ByVal s_ID As String, ByVal s_NumberID As String) As Boolean
        Dim sqlSelect As String = "Exec sp_CheckDulicate_Order @s_Order_ID , @s_ID"
        If s_ID <> "" Then
            sqlSelect = "Select count(*) as c from Ls_TransCurr where s_NumberID=@s_NumberID and s_ID<>@s_ID"
        Else
            sqlSelect = "Select count(*) as c from Ls_TransCurr where s_NumberID=@s_NumberID "
        End If
        ' @s_ID is bound in both branches; the query without s_ID simply does not reference it.
        Dim param(1) As SqlClient.SqlParameter
        param(0) = New SqlClient.SqlParameter("@s_NumberID", s_NumberID)
        param(1) = New SqlClient.SqlParameter("@s_ID", s_ID)
        Dim dt As DataTable = getTableSQL(sqlSelect, param)
        If dt IsNot Nothing Then
            If dt.Rows(0).Item("c") > 0 Then
                Return False
            Else
                Return True
            End If
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' An empty m.s_ID means insert: a new key from getNewID is written back into m, so the caller
    ''' holds it afterwards. Any other value means update of that row.
    ''' </summary>
    Public Function UpdateDB(ByVal m As M_TransCurr) As Boolean
        Dim cnT As M_Connection = CreateTransaction()
        If cnT Is Nothing Then Return False
        Try
            Dim StrSQL As String = ""
            If m.s_ID <> "" Then
                StrSQL = "Update [Ls_TransCurr] set [s_NumberID]=@s_NumberID, [dt_DayMonth]=@dt_DayMonth, [i_Type]=@i_Type, "
                StrSQL &= " [s_BankSource]=@s_BankSource, [s_BankDes]=@s_BankDes, [s_EmpSource]=@s_EmpSource, [s_EmpDes]=@s_EmpDes, [m_Total]=@m_Total,"
                ' The edit time comes from the server clock through getdate(), not from the model.
                StrSQL &= " [f_Exchange]=@f_Exchange, [s_Note]=@s_Note, [s_Editor]=@s_Editor, [dt_Edit]=getdate()"
                StrSQL &= " Where [s_ID]=@s_ID "
            Else
                m.s_ID = getNewID()
                StrSQL = "Insert into [Ls_TransCurr](Machinhanh,[s_ID], [s_NumberID], [dt_DayMonth], [i_Type], [s_BankSource], [s_BankDes], "
                StrSQL &= " [s_EmpSource], [s_EmpDes], [m_Total], [f_Exchange], [s_Note], [s_Creator], [s_Editor], [dt_Create], [dt_Edit]) "
                StrSQL &= " values(@Machinhanh,@s_ID, @s_NumberID, @dt_DayMonth, @i_Type, @s_BankSource, @s_BankDes, "
                ' On insert, s_Editor and dt_Edit are stored as NULL and dt_Create is the server
                ' time; the edit fields are filled only by a later update.
                StrSQL &= " @s_EmpSource, @s_EmpDes, @m_Total, @f_Exchange, @s_Note, @s_Creator, NULL, getdate(), NULL)"
            End If

            ' One array of sixteen parameters serves both statements; each statement references
            ' only the names it uses.
            Dim param(15) As SqlParameter
            param(0) = New SqlParameter("@s_ID", m.s_ID)
            param(1) = New SqlParameter("@s_NumberID", m.s_NumberID)
            param(2) = New SqlParameter("@dt_DayMonth", m.dt_DayMonth)
            param(3) = New SqlParameter("@i_Type", m.i_Type)
            param(4) = New SqlParameter("@s_BankSource", m.s_BankSource)
            param(5) = New SqlParameter("@s_BankDes", m.s_BankDes)
            param(6) = New SqlParameter("@s_EmpSource", m.s_EmpSource)
            param(7) = New SqlParameter("@s_EmpDes", m.s_EmpDes)
            param(8) = New SqlParameter("@m_Total", m.m_Total)
            param(9) = New SqlParameter("@f_Exchange", m.f_Exchange)
            param(10) = New SqlParameter("@s_Note", m.s_Note)
            param(11) = New SqlParameter("@s_Creator", m.s_Creator)
            param(12) = New SqlParameter("@s_Editor", m.s_Editor)
            param(13) = New SqlParameter("@dt_Create", m.dt_Create)
            param(14) = New SqlParameter("@dt_Edit", m.dt_Edit)
            ' Machinhanh comes from ModFunction.m_Machinhanh rather than from m, and only the
            ' insert uses it, so an update leaves a row's Machinhanh unchanged.
            param(15) = New SqlParameter("@Machinhanh", ModFunction.m_Machinhanh)
            If execSQL(cnT, StrSQL, param) Then
                ' Runs after both insert and update on the row's s_ID, inside the same
                ' transaction, so a failed delete also undoes the saved row.
                If Not DeleteOutInc(cnT, m.s_ID) Then
                    cnT.Rollback()
                    Return False
                End If
                cnT.Commit()
                Return True
            Else
                cnT.Rollback()
            End If
        Catch ex As Exception
            If cnT IsNot Nothing Then cnT.Rollback()
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Sends both DELETE statements in one batch on the caller's connection, so they join the
    ''' caller's transaction. It never commits or rolls back itself.
    ''' </summary>
    Private Function DeleteOutInc(ByVal cn As M_Connection, ByVal s_TransCurr As String) As Boolean
        Dim StrSQL As String = "Delete from Ls_Outcome where s_TransCurr=@s_TransCurr "
        StrSQL &= " Delete from Ls_Income where s_TransCurr=@s_TransCurr"
        Dim param(0) As SqlParameter
        param(0) = New SqlParameter("@s_TransCurr", s_TransCurr)
        Return execSQL(cn, StrSQL, param)
    End Function
    Public Function getList(ByVal cseTime As Integer, ByVal fromDate As Date, ByVal toDate As Date) As DataTable
        Dim sqlSelect As String = "select t.*,b1.s_Bank_ID as NumberBankSource,b1.s_Name as BankSource"
        sqlSelect &= " ,b2.s_Bank_ID as NumberBankDes,b2.s_Name as BankDes"
        sqlSelect &= " ,e1.s_Name as EmpNameSource,e2.s_Name as EmpNameDes,cn.Name as Chinhanh"
        sqlSelect &= " from Ls_TransCurr t"
        sqlSelect &= " left join ls_banks b1 on t.s_BankSource=b1.s_ID "
        sqlSelect &= " left join ls_banks b2 on t.s_BankDes=b2.s_ID "
        sqlSelect &= " left join ls_Employees e1 on t.s_EmpSource=e1.s_ID "
        sqlSelect &= " left join ls_Employees e2 on t.s_EmpDes=e2.s_ID "
        sqlSelect &= " LEFT JOIN Ls_Chinhanh cn ON t.Machinhanh=cn.ID"
        sqlSelect &= " Where 1=1 " & getQueryDate(cseTime, fromDate, toDate, "t.dt_DayMonth")
        sqlSelect &= " order by t.dt_DayMonth desc"
        Dim param(1) As SqlClient.SqlParameter
        param(0) = New SqlClient.SqlParameter("@fromDate", fromDate)
        param(1) = New SqlClient.SqlParameter("@toDate", toDate)
        Return getTableSQL(sqlSelect, param)
    End Function
    ''' <summary>
    ''' If the table is Nothing or has no rows, the new object is returned with none of these
    ''' assignments made. NULL columns map to "", 0 or 1900-1-1.
    ''' </summary>
    Public Function getInfo(ByVal s_ID As String) As M_TransCurr
        Dim mTrans As New M_TransCurr()
        Dim sqlSelect As String = "select * from Ls_TransCurr where s_ID=@s_ID"
        Dim dt As DataTable = getTableSQL(sqlSelect, New SqlParameter() {New SqlParameter("@s_ID", s_ID)})
        If Not IsNothing(dt) AndAlso dt.Rows.Count > 0 Then
            mTrans.s_ID = IsNull(dt.Rows(0).Item("s_ID"), "")
            mTrans.s_NumberID = IsNull(dt.Rows(0).Item("s_NumberID"), "")
            mTrans.dt_DayMonth = IsNull(dt.Rows(0).Item("dt_DayMonth"), CDate("1900-1-1"))
            mTrans.i_Type = IsNull(dt.Rows(0).Item("i_Type"), 0)
            mTrans.s_BankSource = IsNull(dt.Rows(0).Item("s_BankSource"), "")
            mTrans.s_BankDes = IsNull(dt.Rows(0).Item("s_BankDes"), "")
            mTrans.s_EmpSource = IsNull(dt.Rows(0).Item("s_EmpSource"), "")
            mTrans.s_EmpDes = IsNull(dt.Rows(0).Item("s_EmpDes"), "")
            mTrans.m_Total = IsNull(dt.Rows(0).Item("m_Total"), 0)
            mTrans.f_Exchange = IsNull(dt.Rows(0).Item("f_Exchange"), 0)
            mTrans.s_Note = IsNull(dt.Rows(0).Item("s_Note"), "")
            mTrans.s_Creator = IsNull(dt.Rows(0).Item("s_Creator"), "")
            mTrans.s_Editor = IsNull(dt.Rows(0).Item("s_Editor"), "")
            mTrans.dt_Create = IsNull(dt.Rows(0).Item("dt_Create"), CDate("1900-1-1"))
            mTrans.dt_Edit = IsNull(dt.Rows(0).Item("dt_Edit"), CDate("1900-1-1"))
            mTrans.Machinhanh = IsNull(dt.Rows(0).Item("Machinhanh"), 0)
        End If
        Return mTrans
    End Function
    ''' <summary>
    ''' Deletes the linked outcome and income rows first, then the transfer row, all in one
    ''' transaction. Unlike UpdateDB, an exception is rethrown after rollback, and a failed delete
    ''' falls through to the default False.
    ''' </summary>
    Public Function DeleteDB(ByVal s_ID As String) As Boolean
        Dim cnT As M_Connection = CreateTransaction()
        If cnT Is Nothing Then Return False

        Try
            If Not DeleteOutInc(cnT, s_ID) Then
                cnT.Rollback()
                Return False
            End If
            Dim sqlDelete As String = "delete from Ls_TransCurr where s_ID=@s_ID"
            If execSQL(cnT, sqlDelete, New SqlParameter() {New SqlParameter("@s_ID", s_ID)}) Then
                cnT.Commit()
                Return True
            Else
                cnT.Rollback()
            End If
        Catch
            cnT.Rollback()
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Delegates to a new DALBank instance, so the bank list has whatever shape DALBank.getList
    ''' gives it.
    ''' </summary>
    Public Function getListBank() As DataTable
        Dim db As New DALBank()
        Return db.getList()
    End Function
    ''' <summary>
    ''' Lists the s_ID of each linked row, tagged 0 for Ls_Outcome and 1 for Ls_Income, with outcome
    ''' rows sorted first. UNION drops duplicate pairs.
    ''' </summary>
    Public Function getID_OutInc(ByVal s_TransCurr As String) As DataTable
        Dim sqlSelect As String = "select s_ID,cast(0 as int)as OutInc from ls_Outcome where s_TransCurr=@s_TransCurr"
        sqlSelect &= " Union "
        sqlSelect &= " select s_ID,cast(1 as int)as OutInc from ls_Income where s_TransCurr=@s_TransCurr "
        sqlSelect &= " Order by OutInc asc "
        Return getTableSQL(sqlSelect, New SqlParameter() {New SqlParameter("@s_TransCurr", s_TransCurr)})
    End Function
    Public Function getGroupItemID(ByVal CapCon As String, ByVal isOtherIncome As Boolean) As String
        Dim sqlSelect As String = " "
        If Not isOtherIncome Then
            sqlSelect = "select s_Uplevel from Ls_OtherOutcome where s_ID=@s_ID "
        Else
            sqlSelect = "select s_Uplevel from Ls_OtherIncome where i_ID=@s_ID "
        End If
        Dim dt As DataTable = getTableSQL(sqlSelect, New SqlParameter() {New SqlParameter("@s_ID", CapCon)})
        If Not IsNothing(dt) AndAlso dt.Rows.Count > 0 Then
            Return IsNull(dt.Rows(0).Item(0), "")
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' A non-empty ID selects that single row. Otherwise Type 0 returns all rows and Type 1 only
    ''' rows whose b_IsSend is NULL or 0, both by date ascending; any other Type adds no clause and
    ''' returns all rows unsorted.
    ''' </summary>
    Public Function getListUpload(ByVal ID As String, ByVal Type As Integer) As DataSet

        Dim query As String = ""
        query &= " SELECT * FROM Ls_TransCurr ls"
        If ID <> "" Then
            query &= " WHERE s_ID=@ID"
        Else
            Select Case Type
                Case 0 'Lay tat ca cac phieu
                    query &= " ORDER BY ls.dt_DayMonth ASC"
                Case 1 'Lay nhung phieu chua dc up len server
                    query &= " WHERE Isnull(b_IsSend,0)=0 ORDER BY ls.dt_DayMonth ASC"
            End Select
        End If
        Dim param(0) As SqlClient.SqlParameter
        ' The parameter is named without the @ prefix and is bound even when the query does not
        ' refer to @ID.
        param(0) = New SqlClient.SqlParameter("ID", ID)
        Return getDatasetSQL(query, param)
    End Function

    ''' <summary>
    ''' Sets b_IsSend for one row through the execSQL overload that takes no connection, so it runs
    ''' outside any transaction.
    ''' </summary>
    Public Function UpdateStateUpload(ByVal ID As String, ByVal State As Boolean) As Boolean
        Dim param(1) As SqlClient.SqlParameter
        param(0) = New SqlClient.SqlParameter("ID", ID)
        param(1) = New SqlClient.SqlParameter("State", State)
        Dim query As String = "UPDATE Ls_TransCurr SET b_IsSend=@State WHERE s_ID=@ID"
        Return execSQL(query, param)
    End Function

End Class
