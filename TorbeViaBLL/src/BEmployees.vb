Imports System.Data.SqlClient
Imports TorbeVia.DAL
Imports TorbeVia.Model

''' <summary>
''' Employees (Ls_Employees) over one DALLS_Employees: lists for the pickers, look-ups by code and
''' saving, also the save of employees taken from head office. _error is relayed as _errorRaise.
''' </summary>
Public Class BEmployees
    Private WithEvents cls As New DALLS_Employees
    Public Event _errorRaise(ByVal msg As String)
    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub

    ''' <summary>All employees by ordinal; with isAdd an add-new row (s_ID "-1") comes first.</summary>
    Public Function getList(ByVal isAdd As Boolean) As DataTable
        Return AddNewRow(cls.getTableSQL("Select * from Ls_Employees Order by i_Ordinal,s_Name"), isAdd)
    End Function

    ''' <summary>ID, code and name only, with the same optional add-new row.</summary>
    Public Function getListShort(ByVal isAdd As Boolean) As DataTable
        Return AddNewRow(cls.getTableSQL("Select s_ID,s_Employee_ID,s_Name from Ls_Employees Order by i_Ordinal,s_Name"), isAdd)
    End Function

    Private Shared Function AddNewRow(ByVal tb As DataTable, ByVal isAdd As Boolean) As DataTable
        If tb Is Nothing OrElse Not isAdd Then Return tb
        Dim dr As DataRow = tb.NewRow
        dr("s_ID") = "-1"
        dr("s_Employee_ID") = m_AddNew
        dr("s_Name") = ""
        tb.Rows.InsertAt(dr, 0)
        Return tb
    End Function

    ''' <summary>Employees still working (b_IsActive), by name.</summary>
    Public Function getlistActive() As DataTable
        Return cls.getTableSQL("Select * from Ls_Employees where b_IsActive=1 Order by s_Name")
    End Function

    Public Function getItemUpload(ByVal ID As String) As DataTable
        Return cls.getTableSQL("Select * from Ls_Employees where s_ID=@ID", New SqlParameter("@ID", ID))
    End Function

    Public Function getName(ByVal ID As String) As String
        Return cls.GetName(ID)
    End Function

    ''' <summary>s_ID of the employee with this code; "" when there is none.</summary>
    Public Function getCode(ByVal CodeID As String) As String
        Dim tb As DataTable = cls.getTableSQL("Select TOP 1 s_ID from Ls_Employees where s_Employee_ID=@CodeID", New SqlParameter("@CodeID", CodeID))
        If tb IsNot Nothing AndAlso tb.Rows.Count > 0 Then Return tb.Rows(0)("s_ID").ToString
        Return ""
    End Function

    Public Function countItem() As Integer
        Dim tb As DataTable = cls.getTableSQL("Select count(*) as c from Ls_Employees")
        If tb Is Nothing OrElse tb.Rows.Count = 0 Then Return 0
        Return CInt(tb.Rows(0)(0))
    End Function

    ''' <summary>An empty s_ID inserts a new employee (the new key is written back into m), else updates.</summary>
    Public Function UPDATEDB(ByVal m As MLS_Employees) As Boolean
        Dim isNew As Boolean = (m.s_ID = "")
        If isNew Then m.s_ID = Guid.NewGuid.ToString
        Return Save(m, isNew, False)
    End Function

    ''' <summary>
    ''' Saves an employee from head office. With isCheckCode the row with the same code is updated
    ''' (and takes head office's s_ID), else the row with the same s_ID; with no such row it is added.
    ''' </summary>
    Public Function UPDATEDB_HQ(ByVal m As MLS_Employees, ByVal isCheckCode As Boolean) As Boolean
        Dim sql As String = If(isCheckCode, "Select s_ID from Ls_Employees where s_Employee_ID=@Code", "Select s_ID from Ls_Employees where s_ID=@ID")
        Dim tb As DataTable = cls.getTableSQL(sql, New SqlParameter("@Code", m.s_Employee_ID), New SqlParameter("@ID", m.s_ID))
        If tb Is Nothing Then Return False
        If m.s_ID = "" Then m.s_ID = Guid.NewGuid.ToString
        Return Save(m, tb.Rows.Count = 0, isCheckCode)
    End Function

    Private Function Save(ByVal m As MLS_Employees, ByVal isNew As Boolean, ByVal byCode As Boolean) As Boolean
        Dim cols() As String = {"s_Employee_ID", "s_Name", "s_Address", "s_Phone1", "s_Phone2", "s_Email", "s_Note", "i_Ordinal", "i_Position",
            "b_Sex", "dt_DOB", "dt_DaysToWork", "dt_Holidays", "s_Reason", "m_BasicSalary", "i_NofDay", "m_SalaryOf", "s_Currency1",
            "s_Currency2", "b_IsActive", "b_IsSales", "s_UserCreate", "dt_Create", "s_UserEdit", "dt_LastUpdate"}
        Dim p As New List(Of SqlParameter) From {New SqlParameter("@s_ID", m.s_ID)}
        Dim vals As New List(Of String)
        For Each c As String In cols
            Dim v As Object = GetType(MLS_Employees).GetProperty(c).GetValue(m, Nothing)
            ' The model's "no date" (1900) is stored as NULL: a null dt_Holidays means still working.
            If TypeOf v Is Date AndAlso CDate(v).Year = 1900 Then vals.Add("NULL") : Continue For
            p.Add(New SqlParameter With {.ParameterName = "@" & c, .Value = v})
            vals.Add("@" & c)
        Next
        ' The query helpers send a missing value as "", which a picture column refuses, so without a
        ' photo the column is left out (kept on update, empty on insert).
        If m.im_Photo IsNot Nothing Then
            p.Add(New SqlParameter("@im_Photo", SqlDbType.Image) With {.Value = m.im_Photo})
            cols = cols.Concat({"im_Photo"}).ToArray
            vals.Add("@im_Photo")
        End If
        Dim sql As String
        If isNew Then
            sql = "Insert into Ls_Employees(s_ID," & String.Join(",", cols) & ") values(@s_ID," & String.Join(",", vals) & ")"
        Else
            sql = "Update Ls_Employees set " & String.Join(",", cols.Select(Function(c, i) c & "=" & vals(i)))
            sql &= If(byCode, ",s_ID=@s_ID where s_Employee_ID=@s_Employee_ID", " where s_ID=@s_ID")
        End If
        Return cls.execSQL(sql, p.ToArray)
    End Function
End Class
