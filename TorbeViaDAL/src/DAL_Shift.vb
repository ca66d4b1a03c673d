''' <summary>
''' Saves, toggles, deletes and reads shift records in Ls_Shift through the inherited execSQL and
''' getTableSQL. UPDATE treats an empty s_ID as a new record: it takes IDSys when that is set,
''' otherwise getNewID, and writes the ID back onto the model so the caller holds it after the
''' insert. Otherwise it updates by s_ID, sending the same five parameters in both cases. getInfo
''' always returns a model. When the query yields Nothing or no rows, the model keeps its defaults.
''' Null columns become an empty string, False, or 1900-1-1 midnight. getList returns every shift,
''' including invalid ones.
''' </summary>
Public Class DAL_Shift
    Inherits DALSQL
    Public Function UPDATE(ByVal m As Model.MShift) As Boolean
        Dim s As String = ""
        If m.s_ID = "" Then
            If m.IDSys = "" Then m.s_ID = getNewID() Else m.s_ID = m.IDSys
            s = "Insert into [Ls_Shift]([s_ID], [s_Name], [b_Valid], [dt_fromTime], [dt_toTime]) values(@s_ID, @s_Name, @b_Valid, @dt_fromTime, @dt_toTime)"
        Else
            s = " Update [Ls_Shift] set [s_Name]=@s_Name, [b_Valid]=@b_Valid, [dt_fromTime]=@dt_fromTime, [dt_toTime]=@dt_toTime where [s_ID]=@s_ID"
        End If
        Return execSQL(s, New SqlClient.SqlParameter("@s_ID", m.s_ID), New SqlClient.SqlParameter("@s_Name", m.s_Name), New SqlClient.SqlParameter("@b_Valid", m.b_Valid),
               New SqlClient.SqlParameter("@dt_fromTime", m.dt_fromTime), New SqlClient.SqlParameter("@dt_toTime", m.dt_toTime))
    End Function
    Public Function Delete(ByVal ID As String) As Boolean
        Dim s As String = "Delete from Ls_Shift where s_ID=@s_ID"
        Return Me.execSQL(s, New SqlClient.SqlParameter("@s_ID", ID))
    End Function
    Public Function ChangeValid(ByVal ID As String, ByVal Valid As Boolean) As Boolean
        Dim s As String = "Update Ls_Shift set [b_Valid]=@b_Valid where s_ID=@s_ID"
        Return execSQL(s, New SqlClient.SqlParameter("@s_ID", ID), New SqlClient.SqlParameter("@b_Valid", Valid))
    End Function
    Public Function getInfo(ByVal ID As String) As Model.MShift
        Dim m As New Model.MShift
        Dim s As String = "Select * from Ls_Shift where s_ID=@ID"
        Dim tb As DataTable = Me.getTableSQL(s, New SqlClient.SqlParameter("@ID", ID))
        If tb Is Nothing Then Return m
        If tb.Rows.Count > 0 Then
            m.s_ID = IsNull(tb.Rows(0)("s_ID"), "")
            m.s_Name = IsNull(tb.Rows(0)("s_Name"), "")
            m.b_Valid = IsNull(tb.Rows(0)("b_Valid"), False)
            m.dt_fromTime = IsNull(tb.Rows(0)("dt_fromTime"), CDate("1900-1-1 0:0"))
            m.dt_toTime = IsNull(tb.Rows(0)("dt_toTime"), CDate("1900-1-1 0:0"))
        End If
        Return m
    End Function
    Public Function getList() As DataTable
        Return Me.getTableSQL("Select * from Ls_Shift")
    End Function
End Class
