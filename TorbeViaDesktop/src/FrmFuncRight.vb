''' <summary>
''' The rights of one user on each function (PR_FunRight: R view, U edit, A add, D delete), as
''' getPermitFunc reads them. Save replaces the user's rights with the ticked ones.
''' </summary>
Public Class FrmFuncRight
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Failed queries and commands show their message through the _error handler below; execSQL
    ''' then returns False, and Save stops on that.
    ''' </summary>
    Private WithEvents cls As New TorbeVia.DAL.DALSQL
    Private WithEvents cboUser As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 200}
    Private WithEvents btnSave As New Button With {.Text = "Lưu"}
    Private WithEvents Grid As New Infragistics.Win.UltraWinGrid.UltraGrid With {.Dock = DockStyle.Fill, .Name = "Grid"}
    Private fSave As Boolean = False

    Public Sub New()
        Dim pnl As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 34}
        pnl.Controls.AddRange(New Control() {New Label With {.Text = "Người dùng", .AutoSize = True, .Margin = New Padding(3, 8, 3, 3)}, cboUser, btnSave})
        Me.Controls.Add(Grid)
        Me.Controls.Add(pnl)
        Me.Name = "FrmFuncRight"
        Me.Text = "PHÂN QUYỀN NGƯỜI DÙNG"
        Me.ClientSize = New Size(700, 500)
    End Sub
    Private Sub cls__error(ByVal messege As String) Handles cls._error
        ShowMsg(messege, m_MsgCaption)
    End Sub

    Private Sub FrmFuncRight_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        SetInfoTitle(Me, Me.Text)
        ' Saving depends only on the edit (U) right on function 83, which also sets whether the
        ' Save button is enabled.
        fSave = getPermitFunc(m_UIDLogin, 83).U
        btnSave.Enabled = fSave
        cboUser.DisplayMember = "s_UID"
        cboUser.ValueMember = "s_UID"
        cboUser.DataSource = cls.getTableSQL("Select s_UID from LS_USER Order by s_UID")
    End Sub

    Private Sub cboUser_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboUser.SelectedIndexChanged
        ' Skips the change when nothing is selected or when SelectedValue is still a DataRowView
        ' rather than the s_UID string, so the grid query never runs with a row object as the user
        ' key.
        If cboUser.SelectedValue Is Nothing OrElse TypeOf cboUser.SelectedValue Is DataRowView Then Exit Sub
        ' Every valid function gets a row even when the user has no rights on it. The LEFT JOIN
        ' leaves R/U/A/D null, ISNULL turns them into 0, and the cast to bit shows them as
        ' checkboxes. For example, function 7 with no PR_FunRight row shows four unticked boxes.
        Grid.DataSource = cls.getTableSQL("Select f.i_ID,f.s_Name,CAST(ISNULL(r.R,0) as bit) as R,CAST(ISNULL(r.U,0) as bit) as U,CAST(ISNULL(r.A,0) as bit) as A,CAST(ISNULL(r.D,0) as bit) as D" & _
                                          " from Ls_Fun f LEFT JOIN PR_FunRight r ON r.FuncID=f.i_ID AND r.UID=@UID where f.b_Valid=1 Order by f.i_ID", _
                                          New SqlClient.SqlParameter("@UID", cboUser.SelectedValue.ToString))
    End Sub

    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        ' Layout and captions come from the stored settings under the form name "FrmFuncRight" set
        ' in the constructor.
        clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
        Dim tb As DataTable = TryCast(Grid.DataSource, DataTable)
        If tb Is Nothing OrElse cboUser.SelectedValue Is Nothing Then Exit Sub
        ' Commits the cell still being edited to the table, so a box ticked just before clicking
        ' Save is counted.
        Grid.UpdateData()
        Dim UID As String = cboUser.SelectedValue.ToString
        ' The user's rights are replaced, not merged: all of their rows are deleted first, and if
        ' the delete fails nothing is inserted. An insert that fails stops the loop, so only the
        ' rows inserted before it remain.
        If Not cls.execSQL("Delete from PR_FunRight where UID=@UID", New SqlClient.SqlParameter("@UID", UID)) Then Exit Sub
        For Each r As DataRow In tb.Rows
            ' A row with all four boxes clear gets no PR_FunRight row, and the LEFT JOIN reads it
            ' back as all false anyway. For example, ticking only R inserts R=1, U=0, A=0, D=0.
            If Not (r("R") OrElse r("U") OrElse r("A") OrElse r("D")) Then Continue For
            If Not cls.execSQL("Insert into PR_FunRight(UID,FuncID,R,U,A,D) values(@UID,@FuncID,@R,@U,@A,@D)", New SqlClient.SqlParameter("@UID", UID), _
                               New SqlClient.SqlParameter("@FuncID", r("i_ID")), New SqlClient.SqlParameter("@R", CBool(r("R"))), New SqlClient.SqlParameter("@U", CBool(r("U"))), _
                               New SqlClient.SqlParameter("@A", CBool(r("A"))), New SqlClient.SqlParameter("@D", CBool(r("D")))) Then Exit Sub
        Next
        ' Reached only when the delete and every insert succeeded.
        UpdateEvent(m_UIDLogin, "Phân quyền người dùng " & UID, TypeEvents.Edit)
        ShowMsgInfo("Đã lưu dữ liệu!", m_MsgCaption)
    End Sub
End Class
