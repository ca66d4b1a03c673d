' Lists the records returned by DanhSachQuidoiDiem in a master grid, and shows the entries for the
' active master row in a detail grid. Both lists are loaded through one B_Thethanhvien instance,
' and its error event is shown as a message box. LoadList binds the master grid on every
' activation and refresh, and activating its first row leads through AfterRowActivate into
' LoadDetail. Permissions are read once at load. They enable the New, Delete and Edit buttons and
' decide whether detail cells may be edited. Only Note edits in the detail grid are saved here;
' new and edited records go through frmDoidiem, and the list reloads afterwards.
Imports TorbeVia.BLL
Imports TorbeVia.Ulti
Imports TorbeVia.Model

Public Class frmDanhsachDoidiem
    ''' <summary>
    ''' WithEvents lets bCard__errorRaise receive _errorRaise from every call made on this instance.
    ''' </summary>
    Private WithEvents bCard As New B_Thethanhvien
    Private clsuf As New ClsFormatUltraGrid
    ''' <summary>
    ''' Set in Security from the permission record; f_SecE is the flag the detail grid handlers
    ''' check before allowing or saving edits.
    ''' </summary>
    Private f_SecE As Boolean = False
    Private f_SecA As Boolean = False
    Private f_SecD As Boolean = False
    Private f_secR As Boolean = False
    ''' <summary>
    ''' These flags make each grid's layout format only on its first InitializeLayout, which fires
    ''' again each time DataSource is reassigned.
    ''' </summary>
    Private fGrid As Boolean = False
    Private fGridDetail As Boolean = False
    Private Sub bCard__errorRaise(ByVal messege As String) Handles bCard._errorRaise
        ShowMsg(messege, "Thông báo")
    End Sub
#Region " Sercurity "
    Private Sub Security()
        ' Reads the logged-in user's permissions for function 129; pm's A, D and U values enable
        ' New, Delete and Edit.
        Dim pm As MFuncRight = getPermitFunc(m_UIDLogin, 129)
        f_SecE = pm.U
        f_SecA = pm.A
        f_SecD = pm.D
        f_secR = pm.R

        Me.bntNew.Enabled = pm.A
        Me.bntDel.Enabled = pm.D
        Me.bntEdit.Enabled = pm.U
    End Sub
#End Region
#Region " Event form "
    ''' <summary>
    ''' Runs on every activation, so the list reloads on returning to this form, for example after
    ''' frmDoidiem closes.
    ''' </summary>
    Private Sub frm_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        LoadList()
    End Sub

    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ClearMemoryUses()
    End Sub
    Private Sub frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F5 Then
            bntRefresh.PerformClick()
        End If
    End Sub
    Private Sub frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetInfoTitle(Me, "Danh sách đổi điểm")
        Security()
        AddHandler GridDetail.KeyDown, AddressOf GridKeyDown2
    End Sub
    Private Sub Grid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.AfterRowActivate
        Dim rowActive As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
        Dim id As Integer = 0
        ' With no active row, id stays 0 and LoadDetail(0) still runs, so the detail grid is
        ' rebound rather than left showing the previous row.
        If Not rowActive Is Nothing AndAlso rowActive.Index <> -1 Then
            id = CType(rowActive.Cells("ID").Value, Integer)
        End If
        LoadDetail(id)
    End Sub
    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        If fGrid = True Then Exit Sub
        fGrid = True
        Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
    End Sub
    Private Sub GridDetail_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GridDetail.AfterCellUpdate
        Dim rowActive As Infragistics.Win.UltraWinGrid.UltraGridRow = GridDetail.ActiveRow
        If rowActive Is Nothing OrElse rowActive.Index = -1 Then Exit Sub

        ' Without edit rights, CellChange has already cancelled the edit; this check also keeps
        ' anything from being saved.
        If Not f_SecE Then Exit Sub
        ' Only the Note column is written back, using the row's IDSort and Dot_ID with the new
        ' text.
        If e.Cell.Column.Key.ToLower() = "note" Then
            Dim idDiem As Integer = CType(rowActive.Cells("Dot_ID").Value, Integer)
            Dim idSort As Integer = CType(rowActive.Cells("IDSort").Value.ToString(), Integer)
            Dim note As String = rowActive.Cells("Note").Value.ToString()
            bCard.CapnhatGhichuNhanqua(idSort, idDiem, note)
        End If
    End Sub
    Private Sub GridDetail_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GridDetail.CellChange
        Dim rowActive As Infragistics.Win.UltraWinGrid.UltraGridRow = GridDetail.ActiveRow
        If rowActive Is Nothing OrElse rowActive.Index = -1 Then Exit Sub

        If Not f_SecE Then
            e.Cell.CancelUpdate()
        End If
    End Sub
    Private Sub GridDetail_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridDetail.InitializeLayout
        If fGridDetail = True Then Exit Sub
        fGridDetail = True
        GridDetail.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        clsuf.FormatGridFromDB(Me.Name, GridDetail, m_Lang)

        ' Note cells use CellSelect as their click action.
        e.Layout.Bands(0).Columns("Note").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
    End Sub
#End Region
#Region "   Single Methods "
    Private Sub LoadList()
        Grid.DataSource = bCard.DanhSachQuidoiDiem()
        ' Activating row 0 raises AfterRowActivate, which loads that row's detail; an empty list
        ' instead loads the detail for ID 0.
        If Grid.Rows.Count > 0 Then
            Grid.Rows(0).Activated = True
        Else
            LoadDetail(0)
        End If
    End Sub
    Private Sub LoadDetail(ByVal ID As Integer)
        GridDetail.DataSource = bCard.ChitietTheQuidoiDiem(ID)
    End Sub
    ''' <summary>
    ''' Handles both grids; sender is the grid that the format dialog (Ctrl+Z) or the Excel export
    ''' (Ctrl+E) acts on.
    ''' </summary>
    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown, GridDetail.KeyDown
        If e.Control AndAlso e.KeyCode = Keys.Z Then
            Using fr As New FrmFormatUltraGrid(Me.Name, sender, m_Lang)
                fr.ShowDialog()
            End Using
        ElseIf e.Control AndAlso e.KeyCode = Keys.E Then
            ExportExcel(sender, "")
        End If
    End Sub
    Private Sub bntDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntDel.Click
        Dim rowActive As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
        If rowActive Is Nothing OrElse rowActive.Index = -1 Then Exit Sub
        Dim idBenh As Integer = CType(rowActive.Cells("ID").Value, Integer)
        ' Deletion runs only after Yes, and the list reloads only when XoaTangQuaQuidoidiem
        ' returns True.
        If ShowMsgYesNo("Xóa dòng đang chọn?", m_MsgCaption) <> Windows.Forms.DialogResult.Yes Then Exit Sub
        If bCard.XoaTangQuaQuidoidiem(idBenh) Then
            LoadList()
        End If
    End Sub
    Private Sub bntCapthe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntNew.Click
        Dim frmi As New frmDoidiem
        ' ID 0 opens frmDoidiem for a new record; the list reloads only when ShowForm returns
        ' True.
        Dim result As Boolean = frmi.ShowForm(0)
        If result Then LoadList()
    End Sub
    Private Sub bntRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntRefresh.Click
        LoadList()
    End Sub
    Private Sub bntEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntEdit.Click
        Dim rowActive As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
        If rowActive Is Nothing OrElse rowActive.Index = -1 Then Exit Sub
        ' Passes the active row's ID to the same form that New opens with 0.
        Dim id As Integer = CType(rowActive.Cells("ID").Value, Integer)
        Dim frmx As New frmDoidiem
        Dim ret As Boolean = frmx.ShowForm(id)
        If ret Then LoadList()
    End Sub
#End Region

End Class
