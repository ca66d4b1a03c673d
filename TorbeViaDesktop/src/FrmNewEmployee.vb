Imports TorbeVia.BLL
Imports TorbeVia.Model
''' <summary>
''' Adds or edits an employee (Ls_Employees): code, name, address, phone, e-mail, note, base salary
''' and working days (payroll pays a day's share when the days are set, else the whole salary); the
''' other columns of an edited employee are kept as they are.
''' </summary>
Public Class FrmNewEmployee
    Inherits FrmNewItemBase
    ''' <summary>
    ''' Events from b are handled by b__errorRaise, which shows each error message in a message box.
    ''' </summary>
    Private WithEvents b As New BEmployees
    ''' <summary>
    ''' LoadItem fills this object and SaveItem writes the form fields back into it, so columns the
    ''' form does not show keep their loaded values.
    ''' </summary>
    Private m As New MLS_Employees

    Public Sub New()
        MyBase.New()
        Me.Name = "FrmNewEmployee"
        Me.Text = "NHÂN VIÊN"
        FuncID = 27
        AddField("Mã nhân viên", "s_Employee_ID")
        AddField("Tên", "s_Name")
        AddField("Địa chỉ", "s_Address")
        AddField("Điện thoại", "s_Phone1")
        AddField("Email", "s_Email")
        AddField("Ghi chú", "s_Note")
        ' Both numeric fields start at "0", so SaveItem's IsNumeric check passes when they are
        ' left untouched.
        AddField("Lương cơ bản", "m_BasicSalary").Text = "0"
        AddField("Số ngày công", "i_NofDay").Text = "0"
        Me.ClientSize = New System.Drawing.Size(460, 320)
    End Sub
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        ShowMsg(messege, m_MsgCaption)
    End Sub

    Protected Overrides Sub LoadItem(ByVal ID As String)
        ' The whole list is loaded and filtered in memory; doubling single quotes keeps the Select
        ' filter valid.
        Dim tb As DataTable = b.getList(False)
        If tb Is Nothing Then Exit Sub
        Dim rows() As DataRow = tb.Select("s_ID='" & ID.Replace("'", "''") & "'")
        If rows.Length = 0 Then Exit Sub
        For Each p As System.Reflection.PropertyInfo In GetType(MLS_Employees).GetProperties
            ' Only properties with a same-named column and a non-null value are copied; the rest
            ' of m stays as it was.
            If tb.Columns.Contains(p.Name) AndAlso Not IsDBNull(rows(0)(p.Name)) Then p.SetValue(m, rows(0)(p.Name), Nothing)
        Next
        For Each k As String In New String() {"s_Employee_ID", "s_Name", "s_Address", "s_Phone1", "s_Email", "s_Note"}
            Fld(k) = CStr(GetType(MLS_Employees).GetProperty(k).GetValue(m, Nothing))
        Next
        Fld("m_BasicSalary") = m.m_BasicSalary.ToString
        Fld("i_NofDay") = m.i_NofDay.ToString
    End Sub

    Protected Overrides Function SaveItem() As String
        If Not Required("s_Employee_ID", "mã nhân viên") OrElse Not Required("s_Name", "tên") Then Return ""
        ' getCode gives the s_ID that already owns this code. A match on sID is the employee being
        ' edited, so it is not a duplicate.
        Dim code As String = b.getCode(Fld("s_Employee_ID"))
        If code <> "" AndAlso code <> sID Then
            ShowMsg("Mã nhân viên đã tồn tại!", m_MsgCaption)
            Return ""
        End If
        ' Checked before CDec/CInt below so they cannot throw; CInt still rounds, e.g. "2.5"
        ' becomes 2.
        If Not IsNumeric(Fld("m_BasicSalary")) OrElse Not IsNumeric(Fld("i_NofDay")) Then
            ShowMsg("Lương cơ bản hoặc số ngày công không hợp lệ!", m_MsgCaption)
            Return ""
        End If
        For Each k As String In New String() {"s_Employee_ID", "s_Name", "s_Address", "s_Phone1", "s_Email", "s_Note"}
            GetType(MLS_Employees).GetProperty(k).SetValue(m, Fld(k), Nothing)
        Next
        m.m_BasicSalary = CDec(Fld("m_BasicSalary"))
        m.i_NofDay = CInt(Fld("i_NofDay"))
        m.s_ID = sID
        ' An empty sID means a new employee, so only then are the active flag and creator stamped.
        If sID = "" Then
            m.b_IsActive = True
            m.s_UserCreate = m_UIDLogin
            m.dt_Create = Now
        End If
        m.s_UserEdit = m_UIDLogin
        m.dt_LastUpdate = Now
        ' An empty string tells the caller nothing was saved.
        If Not b.UPDATEDB(m) Then Return ""
        Return m.s_ID
    End Function
End Class
