' A modal picker lets the user choose one branch from a list loaded for the logged-in user,
' remembers the choice in application settings, and hands its ID back to the caller. ShowForm
' opens the dialog and returns iSelect once it closes, the Load handler fills the combo and
' preselects the saved ID, and the save button sets iSelect and the stored setting before closing.
Imports TorbeVia.Ulti
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports Infragistics.Win.UltraWinGrid
Public Class frmChonChinhanh
    Dim WithEvents bCN As New B_Chinhanh
    ''' <summary>
    ''' Stays 0 unless the save button succeeds, so closing through Exit makes ShowForm return 0.
    ''' </summary>
    Dim iSelect As Integer = 0

    Private Sub bCN__errorRaise(ByVal messege As String) Handles bCN._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub

    Public Function ShowForm() As Integer
        Me.ShowDialog()
        ' ShowDialog blocks, so this runs only after the form has closed.
        Return iSelect
    End Function


    Private Sub cboChinhanh_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboChinhanh.InitializeLayout
        Dim i As Integer
        ' Every column is hidden first, leaving only the name column visible.
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("name").Hidden = False
    End Sub

    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub

    Private Sub frmChonChinhanh_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetInfoTitle(Me, "")
        Dim dt As DataTable = bCN.getListRight(m_UIDLogin)
        If Not dt Is Nothing Then
            cboChinhanh.DisplayMember = "Name"
            cboChinhanh.ValueMember = "ID"
            cboChinhanh.DataSource = dt
            ' A stored 0 counts as no saved branch.
            If Not My.Settings.Machinhanh = 0 Then
                ' The saved ID is reused only if it is still in the list; with 5 saved but absent,
                ' the first row is activated instead.
                If dt.Select("ID=" & My.Settings.Machinhanh.ToString).Length > 0 Then
                    cboChinhanh.Value = My.Settings.Machinhanh
                Else
                    If cboChinhanh.Rows.Count > 0 Then cboChinhanh.Rows(0).Activated = True
                End If
            Else
                If cboChinhanh.Rows.Count > 0 Then cboChinhanh.Rows(0).Activated = True
            End If

        End If
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If cboChinhanh.Value Is Nothing Then
            ShowMsg("Chưa chọn chi nhánh!", "Thông báo")
            cboChinhanh.Focus()
        Else
            iSelect = cboChinhanh.Value
            ' Saving persists the choice so the next Load preselects it.
            My.Settings.Machinhanh = iSelect
            My.Settings.Save()
            Me.Close()
        End If
    End Sub
End Class
