' Lets the user move membership cards to a higher card type, one at a time through a dropdown or
' in bulk from each card's points, then saves the flagged cards as a named upgrade batch. The
' business object bCard supplies the card list and the card types and performs the save, with its
' errors shown through _errorRaise. Both grids bind to DataTables, and the IsChange and TypeNew
' cells on each card row carry the user's choices to the commit step. After a successful save the
' list is reloaded and the type filter is applied again.
Imports TorbeVia.BLL
Imports TorbeVia.Ulti
Public Class frmNangcapthe
    ''' <summary>
    ''' Set True only after a successful upgrade, and returned by showForm once the dialog closes.
    ''' </summary>
    Dim fOK As Boolean = False

    Private WithEvents bCard As B_Thethanhvien = New B_Thethanhvien
    Private clsuf As ClsFormatUltraGrid = New ClsFormatUltraGrid

    Private Sub bCard__errorRaise(ByVal messege As String) Handles bCard._errorRaise
        ShowMsg(messege, "Thông báo")
    End Sub
    ''' <summary>
    ''' Shows the form modally, then reports whether at least one upgrade was saved while it was
    ''' open.
    ''' </summary>
    Public Function showForm() As Boolean
        Me.ShowDialog()
        Return fOK
    End Function
    Private Sub LoadDSThe()
        Dim tb As DataTable = bCard.DanhSachThe_Nangcap
        If tb Is Nothing Then Exit Sub
        ' These columns are not in the loaded data and start empty on every reload. They are
        ' filled by the dropdown or the automatic calculation.
        tb.Columns.Add("HangMucLenthemoi", GetType(Double))
        tb.Columns.Add("TypeNew", GetType(Int32))
        tb.Columns.Add("Loaithe_Moi")

        ' Sorting on IsChange desc puts cards already flagged for upgrade first.
        tb.DefaultView.Sort = "IsChange desc,ID asc"
        fGrid = False
        Grid.DataSource = tb
    End Sub
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub
    ''' <summary>
    ''' Guards Grid_InitializeLayout; LoadDSThe clears it before each binding.
    ''' </summary>
    Private fGrid As Boolean = False
    Private Sub frmNangcapthe_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call SetInfoTitle(Me, "Nâng cấp thẻ")
        Dim tbLoaithe As DataTable = bCard.DanhSachLoaithe
        GridLoai.DisplayMember = "Name"
        GridLoai.ValueMember = "Name"
        GridLoai.DataSource = tbLoaithe
        LoadDSThe()
        If Not tbLoaithe Is Nothing Then
            ' The copy gets an extra "Tất cả" row with ID 0. FilterLoaithe treats 0 as no filter,
            ' and GridLoai keeps the unaltered table.
            Dim tb As DataTable = tbLoaithe.Copy
            Dim row As DataRow = tb.NewRow
            row("ID") = 0
            row("Name") = "Tất cả"
            tb.Rows.InsertAt(row, 0)
            cboloaithe.DisplayMember = "Name"
            cboloaithe.ValueMember = "ID"
            cboloaithe.DataSource = tb
        End If
    End Sub

    ''' <summary>
    ''' Returns the ID of the type with the largest Ex not above Diem, or -1. For example, with Ex
    ''' 0, 100 and 500 and Diem 300, it returns the ID of the Ex 100 type.
    ''' </summary>
    Private Function getLevel(ByVal tbLoaithe As DataTable, ByVal Diem As Double) As Integer
        Dim row() As DataRow = tbLoaithe.Select("Ex<=" & Diem.ToString, "Ex desc")
        If row.Length > 0 Then
            Return CInt(row(0)("ID"))
        Else : Return -1
        End If
    End Function
    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        ' InitializeLayout fires again when the grid is rebound after saving. The flag is reset
        ' on each reload, so formatting and hidden columns are applied once per binding.
        If fGrid Then Exit Sub
        fGrid = True
        Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        e.Layout.Bands(0).Columns("TypeNew").Hidden = True
        e.Layout.Bands(0).Columns("Type_ID").Hidden = True
        e.Layout.Bands(0).Columns("Object_ID").Hidden = True
        clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
        ' The dropdown's ValueMember is Name, so this cell stores the type name, and the type ID
        ' is written to TypeNew separately.
        e.Layout.Bands(0).Columns("Loaithe_Moi").ValueList = GridLoai
    End Sub
    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        ' Ctrl+Z opens the grid layout editor for this form.
        If e.Control AndAlso e.KeyCode = Keys.Z Then
            Dim mShowLayout As New FrmFormatUltraGrid(Me.Name, CType(sender, Infragistics.Win.UltraWinGrid.UltraGrid), m_Lang)
            mShowLayout.ShowDialog()
        End If
    End Sub

    Private Sub GridLoai_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridLoai.InitializeLayout

        Dim i As Integer
        ' Only the type name is visible in the dropdown.
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("Name").Hidden = False
    End Sub

    Private Sub GridLoai_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles GridLoai.RowSelected
        ' Picking a type in the dropdown flags the active card row and copies the chosen type ID
        ' into its hidden TypeNew cell.
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
        If row Is Nothing OrElse row.Index = -1 Then Exit Sub
        If Not e.Row Is Nothing Then
            row.Cells("IsChange").Value = True
            row.Cells("TypeNew").Value = e.Row.Cells("ID").Value
        End If
    End Sub


    Private Sub bntCommit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntCommit.Click
        ' Commits any cell still being edited into the DataTable before rows are read.
        Grid.UpdateData()
        Dim tb As DataTable = CType(Grid.DataSource, DataTable)
        If tb Is Nothing Then Exit Sub
        ' Copying and then clearing keeps the schema, so flagged rows can be imported into an
        ' empty table of the same shape.
        Dim tbChange As DataTable = tb.Copy
        tbChange.Rows.Clear()
        For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In Grid.Rows
            If CBool(row.Cells("IsChange").Value) Then
                ' Looks up each flagged row's DataRow by OLDID, with quotes doubled so the value
                ' stays a valid filter literal.
                Dim tmp() As DataRow = tb.Select("OLDID='" & row.Cells("OLDID").Value.ToString().Replace("'", "''") & "'")
                If tmp.Length > 0 Then tbChange.ImportRow(tmp(0))
            End If
        Next
        If tbChange.Rows.Count = 0 Then
            ShowMsg("Không có thẻ nào được chọn để nâng cấp", "Thông báo")
            Exit Sub
        End If
        ' Formatting and parsing again drops the time of day from the server date.
        Dim dTime As DateTime = CDate(Format(ngayserver(), "yyyy-MM-dd"))
        Dim sName As String = InputBox("Nhập tên đợt nâng cấp", "Nâng cấp thẻ", "Nâng cấp thẻ ngày " & Format(dTime, "dd/MM/yyyy"))

        ' InputBox returns an empty string on Cancel, which aborts the save.
        If sName = "" Then Exit Sub

        If bCard.NangCapThe(tbChange, dTime, sName) Then
            ShowMsgInfo("Đã thực hiện", m_MsgCaption)
            fOK = True
            LoadDSThe()
            ' The reloaded table has no RowFilter, so the combo's current selection is applied
            ' again.
            FilterLoaithe()
        End If
    End Sub

    Private Sub bntClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntClose.Click
        Me.Close()
    End Sub

    Private Sub UltraButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton1.Click
        Dim tbListTypeWhrCanNang As DataTable = CType(GridLoai.DataSource, DataTable)
        If tbListTypeWhrCanNang Is Nothing Then Exit Sub
        Dim Now As DateTime = ngayserver()
        For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In Grid.Rows 'Lặp cho từng thẻ chưa cập nhật
            If Not row.IsFilteredOut Then 'Chỉ xét các thẻ ko bị ẩn
                Dim EX, Diem As Double
                Dim rowType() As DataRow
                EX = CDbl(ModMain.IsNull(row.Cells("Ex").Value, 0))  'Hạn mức của loại thẻ hiện tại
                Diem = CDbl(ModMain.IsNull(row.Cells("Diem").Value, 0)) 'Điểm của thẻ
                ' Continues only when some point-earning type ranks above the card's current Ex,
                ' so cards already at the top type are skipped.
                rowType = tbListTypeWhrCanNang.Select("Tichdiem=True AND Ex>" & EX.ToString(), "Ex desc")
                If rowType.Length > 0 Then
                    ' Picks the highest point-earning type whose Ex is nonzero, differs from the
                    ' current one and is strictly below Diem. For example, with types at Ex 100,
                    ' 500 and 1000, a card at Ex 100 with 700 points gets Ex 500, while exactly
                    ' 500 points gives no result.
                    rowType = tbListTypeWhrCanNang.Select("Tichdiem=True AND EX<>0 AND Ex<>" & EX.ToString() & " AND Ex<" & Diem.ToString(), "Ex desc")
                    ' Applies only upgrades, never a lower type.
                    If rowType.Length > 0 AndAlso rowType(0)("EX") > EX Then
                        row.Cells("TypeNew").Value = rowType(0)("ID")
                        row.Cells("Loaithe_Moi").Value = rowType(0)("Name")
                        row.Cells("HangMucLenthemoi").Value = rowType(0)("EX")
                        row.Cells("IsChange").Value = True
                    End If
                End If
            End If
        Next
        Grid.UpdateData()
        ShowMsgInfo("Đã tính xong!", m_MsgCaption)
    End Sub

    Private Sub cboloaithe_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboloaithe.SelectedIndexChanged
        FilterLoaithe()
    End Sub
    Private Sub FilterLoaithe()
        Dim tb As DataTable = CType(Grid.DataSource, DataTable)
        If tb Is Nothing Then Exit Sub
        ' A SelectedValue of 0 is the "Tất cả" row and shows all cards.
        If Not cboloaithe.SelectedValue Is Nothing AndAlso cboloaithe.SelectedValue <> 0 Then
            tb.DefaultView.RowFilter = "Type_ID=" & cboloaithe.SelectedValue.ToString
        Else
            tb.DefaultView.RowFilter = Nothing
        End If
    End Sub

    Private Sub UltraButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton2.Click
        ExportExcel(Grid, "")
    End Sub
End Class
