Imports TorbeVia.BLL
''' <summary>
''' Picks the employees a report covers, kept per computer (m_CPUID) like frmOptionSelectStore.
''' ShowForm is True when the selection was saved.
''' </summary>
Public Class frmOptionSelectEmployee
    Inherits System.Windows.Forms.Form
    Private WithEvents bObj As New B_OptionSelectEmp
    Private WithEvents Grid As New Infragistics.Win.UltraWinGrid.UltraGrid With {.Dock = DockStyle.Fill, .Name = "Grid"}
    Private WithEvents ChSelectGroup As New CheckBox With {.Text = "Chọn tất cả", .AutoSize = True}
    Private WithEvents bntOK As New Button With {.Text = "Đồng ý"}
    ''' <summary>
    ''' Stays False unless bntOK_Click saves, so closing the window any other way makes ShowForm
    ''' return False.
    ''' </summary>
    Private fOK As Boolean = False

    Public Sub New()
        Dim pnl As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 34}
        pnl.Controls.AddRange(New Control() {ChSelectGroup, bntOK})
        Me.Controls.Add(Grid)
        Me.Controls.Add(pnl)
        Me.Name = "frmOptionSelectEmployee"
        Me.Text = "Chọn nhân viên"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ClientSize = New Size(480, 420)
    End Sub

    Public Function ShowForm() As Boolean
        Me.ShowDialog()
        Return fOK
    End Function

    Private Sub frm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        SetInfoTitle(Me, Me.Text)
        ' The buttons below cast DataSource back to a DataTable and do nothing when it is not one,
        ' so the list must come back as a DataTable for select-all and save to work.
        Grid.DataSource = bObj.getListEmp(m_CPUID)
    End Sub
    Private Sub bObj__errorRaise(ByVal messege As String) Handles bObj._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub

    Private Sub bntOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bntOK.Click
        ' Commits the cell still being edited to the bound table first, so a box ticked just
        ' before pressing OK is part of what UpdateEmpSelected receives.
        Grid.UpdateData()
        Dim dt As DataTable = TryCast(Grid.DataSource, DataTable)
        ' A failed update leaves the form open with fOK still False, so the user can retry or
        ' close without saving.
        If dt Is Nothing OrElse Not bObj.UpdateEmpSelected(m_CPUID, dt) Then Exit Sub
        fOK = True
        Me.Close()
    End Sub

    Private Sub ChSelectGroup_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ChSelectGroup.CheckedChanged
        Dim dt As DataTable = TryCast(Grid.DataSource, DataTable)
        If dt Is Nothing Then Exit Sub
        ' Walks every row of the table, not just those shown, and needs an IsSelect column;
        ' unchecking clears all rows the same way.
        For Each row As DataRow In dt.Rows
            row.Item("IsSelect") = ChSelectGroup.Checked
        Next
    End Sub
End Class
