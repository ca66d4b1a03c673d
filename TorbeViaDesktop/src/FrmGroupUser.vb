''' <summary>
''' The program's users (LS_USER): add, edit (name, password, employee, administrator, valid) and
''' delete, with their rights (PR_FunRight). The password is stored encrypted as the login reads it.
''' </summary>
Public Class FrmGroupUser
    Inherits FrmListBase
    Private WithEvents cls As New TorbeVia.DAL.DALSQL

    Public Sub New()
        MyBase.New()
        Me.Name = "FrmGroupUser"
        Me.Text = "DANH SÁCH NGƯỜI DÙNG"
        ' FrmListBase checks add, edit and delete against the rights on function 44, and reads the
        ' user key from the s_UID column.
        FuncID = 44
        KeyColumn = "s_UID"
    End Sub
    Private Sub cls__error(ByVal messege As String) Handles cls._error
        ShowMsg(messege, m_MsgCaption)
    End Sub

    Protected Overrides Function GetList() As DataTable
        ' The LEFT JOIN keeps users with no matching employee, and their EmpName is null. The
        ' password column is never read into the list.
        Return cls.getTableSQL("Select u.s_UID,u.s_Name,e.s_Name as EmpName,u.b_isAdmin,u.b_Valid,u.dt_CreateDate,u.s_Note from LS_USER u LEFT JOIN Ls_Employees e ON u.s_Employee_ID=e.s_ID Order by u.i_IDSort,u.s_UID")
    End Function
    Protected Overrides Function AddItem() As String
        ' The returned UID, or "" when nothing was saved, decides in FrmListBase whether the list
        ' reloads.
        Return New FrmNewUser().ShowDialog(False)
    End Function
    Protected Overrides Function EditItem(ByVal ID As String) As String
        Dim f As New FrmNewUser
        ' The fields are filled from user ID before the dialog is shown.
        f.LoadInfo(ID)
        Return f.ShowDialog(True)
    End Function
    ''' <summary>The user logged in is not deleted.</summary>
    Protected Overrides Function CheckDelete(ByVal ID As String) As Boolean
        ' The comparison ignores case, so "Admin" is refused while "admin" is logged in.
        ' FrmListBase then shows the data-relation message and stops deleting the remaining rows.
        Return ID.ToLower <> m_UIDLogin.ToLower
    End Function
    Protected Overrides Function DeleteItem(ByVal ID As String) As Boolean
        Dim p As New SqlClient.SqlParameter("@UID", ID)
        ' One batch deletes the rights rows in both rights tables before the user row, with the
        ' single @UID parameter shared by all three statements.
        Return cls.execSQL("Delete from PR_FunRight where UID=@UID; Delete from PR_FunRight_EXT where UID=@UID; Delete from LS_USER where s_UID=@UID", p)
    End Function

    ''' <summary>Adds or edits a user; a blank password keeps the old one.</summary>
    Private Class FrmNewUser
        Inherits FrmNewItemBase
        Private cls As New TorbeVia.DAL.DALSQL
        Private txtPWD As TextBox
        Private cboEmp As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 300}
        Private chkAdmin, chkValid As CheckBox

        Public Sub New()
            MyBase.New()
            Me.Name = "FrmNewUser"
            Me.Text = "NGƯỜI DÙNG"
            FuncID = 44
            AddField("Tên đăng nhập", "s_UID")
            AddField("Họ tên", "s_Name")
            ' The password box is kept so SaveItem can tell a blank password from a typed one.
            txtPWD = AddField("Mật khẩu", "s_PWD")
            txtPWD.UseSystemPasswordChar = True
            tblFields.Controls.Add(New Label With {.Text = "Nhân viên", .AutoSize = True})
            tblFields.Controls.Add(cboEmp)
            chkAdmin = AddCheck("Quản trị")
            chkValid = AddCheck("Còn sử dụng")
            ' A new user starts as valid, and LoadItem overwrites this when editing.
            chkValid.Checked = True
            AddField("Ghi chú", "s_Note")
            Dim tb As DataTable = New TorbeVia.BLL.BEmployees().getListShort(False)
            If tb IsNot Nothing Then
                Dim dr As DataRow = tb.NewRow
                ' The blank first row lets a user be saved with no employee, and its "" key is
                ' stored as s_Employee_ID. If the list fails to load, the combo stays unbound and
                ' SaveItem also stores "".
                dr("s_ID") = ""
                dr("s_Name") = ""
                tb.Rows.InsertAt(dr, 0)
                cboEmp.DisplayMember = "s_Name"
                cboEmp.ValueMember = "s_ID"
                cboEmp.DataSource = tb
            End If
        End Sub

        Protected Overrides Sub LoadItem(ByVal ID As String)
            Dim u As Model.MSecUser = New TorbeVia.BLL.BSecUser().getInfo(ID)
            Fld("s_UID") = u.UID
            ' The login name is shown but locked when editing, because it is the key in the
            ' update's WHERE clause.
            Fields_Enabled(False)
            Dim tb As DataTable = cls.getTableSQL("Select s_Name from LS_USER where s_UID=@UID", New SqlClient.SqlParameter("@UID", ID))
            ' IsNull gives "" for a null name. When no row is found, the field keeps its current
            ' text.
            If tb IsNot Nothing AndAlso tb.Rows.Count > 0 Then Fld("s_Name") = IsNull(tb.Rows(0)("s_Name"), "")
            chkAdmin.Checked = u.isAdmin
            chkValid.Checked = u.Valid
            Fld("s_Note") = u.Note
            If cboEmp.DataSource IsNot Nothing Then cboEmp.SelectedValue = u.Employees
        End Sub

        Private Sub Fields_Enabled(ByVal b As Boolean)
            tblFields.Controls("txts_UID").Enabled = b
        End Sub

        Protected Overrides Function SaveItem() As String
            ' Returning "" tells the caller that nothing was saved.
            If Not Required("s_UID", "tên đăng nhập") Then Return ""
            Dim UID As String = Fld("s_UID")
            Dim sEmp As String = If(cboEmp.SelectedValue Is Nothing, "", cboEmp.SelectedValue.ToString)
            ' @PWD is always built, even from a blank box. The insert stores the encrypted blank,
            ' while the update uses @PWD only when a password was typed.
            Dim p As New List(Of SqlClient.SqlParameter) From {New SqlClient.SqlParameter("@UID", UID), New SqlClient.SqlParameter("@Name", Fld("s_Name")), _
                New SqlClient.SqlParameter("@Emp", sEmp), New SqlClient.SqlParameter("@Admin", chkAdmin.Checked), _
                New SqlClient.SqlParameter("@Valid", chkValid.Checked), New SqlClient.SqlParameter("@Note", Fld("s_Note")), _
                New SqlClient.SqlParameter("@PWD", clsu.Encrypt(txtPWD.Text))}
            Dim sql As String
            ' An empty sID means a new user.
            If sID = "" Then
                Dim tb As DataTable = cls.getTableSQL("Select s_UID from LS_USER where s_UID=@UID", New SqlClient.SqlParameter("@UID", UID))
                ' A failed lookup, where tb is Nothing, is handled like a name already taken, so
                ' no insert runs without the duplicate check.
                If tb Is Nothing OrElse tb.Rows.Count > 0 Then
                    ShowMsg("Tên đăng nhập đã tồn tại!", m_MsgCaption)
                    Return ""
                End If
                sql = "Insert into LS_USER(s_UID,s_PWD,s_Name,s_Employee_ID,b_isAdmin,b_Valid,s_Note,dt_CreateDate) values(@UID,@PWD,@Name,@Emp,@Admin,@Valid,@Note,GETDATE())"
            Else
                sql = "Update LS_USER set s_Name=@Name,s_Employee_ID=@Emp,b_isAdmin=@Admin,b_Valid=@Valid,s_Note=@Note"
                ' A blank password leaves s_PWD as it was. For example, editing only the note
                ' keeps the old password.
                If txtPWD.Text <> "" Then sql &= ",s_PWD=@PWD"
                sql &= " where s_UID=@UID"
            End If
            ' On failure the _error handler has already shown the message, and "" means nothing
            ' was saved.
            If Not cls.execSQL(sql, p.ToArray) Then Return ""
            Return UID
        End Function
    End Class
End Class
