' Stores gifts in ls_gift and, for each gift, i_Qty numbered detail rows in Pr_GiftDetail.
' UpdateDB inserts or updates the gift row, clears all its details and inserts i_Qty new ones
' through UpdateDB_DETAIL. If a detail step fails, it deletes the gift row again only when that
' row was newly inserted. getList, getInfo and getListDetail read gifts and details, and DeleteDB
' and DELETEDB_DETAIL remove them by id.
Imports TorbeVia.Model

Imports System.Data
Imports System.Data.SqlClient
Public Class DAL_Gifts
    Inherits DALSQL
    Public Function UpdateDB(ByVal m As MLS_Gifts) As Boolean
        Dim sql As String = ""
        ' An empty s_ID selects the insert path. The id from getNewID is written onto m, so the
        ' caller holds it afterwards.
        Dim isNew As Boolean = (m.s_ID = "")
        If m.s_ID <> "" Then
            sql &= " Update ls_gift set s_NumberID=@s_NumberID,dt_DayMonth=@dt_DayMonth,dtFrom=@dtFrom,dtTo=@dtTo,m_Value=@m_Value,isValue=@isValue,"
            sql &= " i_Qty=@i_Qty,s_UserEdit=@s_UserEdit,dt_LastUpdate=getdate(),s_Note=@s_Note where s_ID=@s_ID "

        Else
            m.s_ID = getNewID()
            sql = "Insert into ls_gift(s_ID,s_NumberID,dt_DayMonth,dtFrom,dtTo,m_Value,isValue, i_Qty,s_UserCreate,dt_Create,s_Note)"
            sql &= " values(@s_ID,@s_NumberID,@dt_DayMonth,@dtFrom,@dtTo,@m_Value,@isValue,@i_Qty,@s_UserCreate,getdate(),@s_Note)"
        End If
        ' All thirteen parameters are passed to both statements. The statements use getdate()
        ' instead of @dt_Create and @dt_LastUpdate. Only the insert names @s_UserCreate and only
        ' the update names @s_UserEdit.
        Dim para(12) As SqlParameter
        para(0) = New SqlParameter("@s_ID", m.s_ID)
        para(1) = New SqlParameter("@s_NumberID", m.s_NumberID)
        para(2) = New SqlParameter("@dt_DayMonth", m.dt_DayMonth)
        para(3) = New SqlParameter("@dtFrom", m.dtFrom)
        para(4) = New SqlParameter("@dtTo", m.dtTo)
        para(5) = New SqlParameter("@m_Value", m.m_Value)
        para(6) = New SqlParameter("@IsValue", m.IsValue)
        para(7) = New SqlParameter("@i_Qty", m.i_Qty)
        para(8) = New SqlParameter("@s_Note", m.s_Note)
        para(9) = New SqlParameter("@dt_Create", m.dt_Create)
        para(10) = New SqlParameter("@dt_LastUpdate", m.dt_LastUpdate)
        para(11) = New SqlParameter("@s_UserCreate", m.s_UserCreate)
        para(12) = New SqlParameter("@s_UserEdit", m.s_UserEdit)
        If execSQL(sql, para) Then
            ' Old details are cleared before new ones are made. If the clear fails, a new gift row
            ' is deleted; an updated one is kept.
            If Not DELETEDB_DETAIL(m.s_ID) Then
                If isNew Then DeleteDB(m.s_ID)
                Return False
            End If
            ' Every save rebuilds the details from scratch, so i_Qty 3 yields three new rows with
            ' indexes 1 to 3. An i_Qty of 0 or below leaves the gift with no details.
            For i As Integer = 1 To m.i_Qty
                Dim obj As New MPR_GiftsDetail
                obj.s_GiftID = m.s_ID
                ' Concatenates day, month, year, hour, minute, second and i as unpadded numbers.
                ' Rows made within the same second differ only by the trailing index.
                obj.s_Number_ID = Now.Day & Now.Month & Now.Year & Now.Hour & Now.Minute & Now.Second & i
                obj.s_Note = m.s_Note
                If Not UpdateDB_DETAIL(obj) Then
                    ' Only a new gift row is deleted. Details inserted so far remain.
                    If isNew Then DeleteDB(m.s_ID)
                    Return False
                End If
            Next
            Return True
        Else
            Return False
        End If


    End Function
    ''' <summary>
    ''' Removes only the ls_gift row. Its Pr_GiftDetail rows are removed separately through
    ''' DELETEDB_DETAIL.
    ''' </summary>
    Public Function DeleteDB(ByVal s_ID As String) As Boolean
        Dim sql As String = "Delete from ls_gift where s_ID=@s_ID"
        Dim para(0) As SqlParameter
        para(0) = New SqlClient.SqlParameter("@s_ID", s_ID)

        Return execSQL(sql, para)
    End Function
    Public Function getList() As DataTable
        ' Returns every gift, with no filter or ordering.
        Dim sql As String = "select *From ls_gift  "

        Return getTableSQL(sql)

    End Function
    Public Function getListDetail(ByVal s_GiftID As String) As DataTable
        Dim sql As String = "select * from Pr_GiftDetail where s_GiftID=@s_GiftID"
        Dim para(0) As SqlParameter
        para(0) = New SqlClient.SqlParameter("@s_GiftID", s_GiftID)

        Return getTableSQL(sql, para)

    End Function

    ''' <summary>
    ''' A miss returns a newly constructed MLS_Gifts. Columns read from a null take the fallbacks
    ''' "", 0, False or 1900-1-1. dt_DayMonth is not read back.
    ''' </summary>
    Public Function getInfo(ByVal s_ID As String) As MLS_Gifts
        Dim sql As String = "select * from ls_gift  where s_ID=@s_ID "
        Dim para(0) As SqlParameter
        para(0) = New SqlClient.SqlParameter("@s_ID", s_ID)
        Dim tb As DataTable = getTableSQL(sql, para)
        Dim obj As New MLS_Gifts
        If Not IsNothing(tb) AndAlso tb.Rows.Count > 0 Then
            obj.s_ID = IsNull(tb.Rows(0).Item("s_ID"), "")
            obj.s_NumberID = IsNull(tb.Rows(0).Item("s_NumberID"), "")
            obj.dtFrom = IsNull(tb.Rows(0).Item("dtFrom"), CDate("1900-1-1"))
            obj.dtTo = IsNull(tb.Rows(0).Item("dtTo"), CDate("1900-1-1"))
            obj.m_Value = IsNull(tb.Rows(0).Item("m_Value"), 0)
            obj.IsValue = IsNull(tb.Rows(0).Item("IsValue"), False)
            obj.i_Qty = IsNull(tb.Rows(0).Item("i_Qty"), 0)
            obj.s_Note = IsNull(tb.Rows(0).Item("s_Note"), "")
            obj.dt_Create = IsNull(tb.Rows(0).Item("dt_Create"), CDate("1900-1-1"))
            obj.dt_LastUpdate = IsNull(tb.Rows(0).Item("dt_LastUpdate"), CDate("1900-1-1"))
            obj.s_UserCreate = IsNull(tb.Rows(0).Item("s_UserCreate"), "")
            obj.s_UserEdit = IsNull(tb.Rows(0).Item("s_UserEdit"), "")

        End If

        Return obj
    End Function
    Public Function UpdateDB_DETAIL(ByVal m As MPR_GiftsDetail) As Boolean
        Dim sql As String = ""
        ' Each call makes a new s_ID and writes it onto m, so a detail is always inserted, never
        ' updated.
        m.s_ID = getNewID()
        sql = "Insert into Pr_GiftDetail(s_ID,s_NumberID,s_Note,s_GiftID)"
        sql &= " values(@s_ID,@s_NumberID,@s_Note,@s_GiftID)"

        Dim para(3) As SqlParameter
        para(0) = New SqlParameter("@s_ID", m.s_ID)
        para(1) = New SqlParameter("@s_NumberID", m.s_Number_ID)
        para(2) = New SqlParameter("@s_Note", m.s_Note)
        para(3) = New SqlParameter("@s_GiftID", m.s_GiftID)
        Return execSQL(sql, para)
    End Function
    Public Function DELETEDB_DETAIL(ByVal s_GiftID As String) As Boolean
        ' Deletes every detail row of the gift. UpdateDB calls this before inserting new details,
        ' so a failure here stops the save.
        Dim sql As String = "Delete from Pr_GiftDetail where s_GiftID=@s_GiftID"
        Dim para(0) As SqlParameter
        para(0) = New SqlClient.SqlParameter("@s_GiftID", s_GiftID)

        Return execSQL(sql, para)
    End Function

End Class
