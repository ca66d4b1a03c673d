' Runs a dialog for creating or editing a points-redemption voucher, which converts each customer
' card's points into gifts. The dialog has two grids: GridThe lists candidate cards with their
' points, and Grid holds the voucher's lines. bntAdd moves checked cards from GridThe into Grid
' and picks a gift and quantity for each. bntRemove moves them back. Both grids and the save check
' look up a card's points in tbOrginThe, a snapshot taken whenever the card list is loaded. SAVE
' checks every line against that snapshot before passing Grid's table to bCard.CapNhatQuidoiDiem.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.BLL
Imports TorbeVia.Ulti
Public Class frmDoidiem
    ''' <summary>
    ''' Both business objects route their _errorRaise event to the same message-box handler below.
    ''' </summary>
    Private WithEvents bCard As New B_Thethanhvien
    Private WithEvents bObj As New BObject
    Private clsuf As New ClsFormatUltraGrid
    Private ObjID As String = ""
    Private fOK As Boolean = False
    ''' <summary>
    ''' Voucher being edited; 0 means a new voucher. It is set by ShowForm before the form loads.
    ''' </summary>
    Private _ID As Integer = 0
    ''' <summary>
    ''' Unfiltered copy of the card list from the last LoadThe. Cards moved into Grid are removed
    ''' from GridThe's table but stay here, so their points can still be looked up.
    ''' </summary>
    Private tbOrginThe As DataTable
    ''' <summary>
    ''' Set once the grid has been formatted, because InitializeLayout fires again whenever LoadInfo
    ''' rebinds the grid.
    ''' </summary>
    Private fGrid As Boolean = False
    Private fGridThe As Boolean = False
#Region "Contructor"
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub
#End Region
    Private Sub bCard__errorRaise(ByVal messege As String) Handles bCard._errorRaise, bObj._errorRaise
        ShowMsg(messege, "Thông báo")
    End Sub
    ''' <summary>
    ''' Blocks until the dialog closes, then returns True if at least one save succeeded.
    ''' </summary>
    Public Function ShowForm(ByVal ID As Integer) As Boolean
        _ID = ID
        Me.ShowDialog()
        Return fOK
    End Function
    Private Sub bntClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntClose.Click
        Me.Close()
    End Sub

    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub


    Private Sub frmDoidiem_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                bntSAVE.PerformClick()
            Case Keys.F3
                bntAdd.PerformClick()
            Case Keys.F4
                bntRemove.PerformClick()
        End Select
    End Sub

    Private Sub frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetInfoTitle(Me, "")
        Dim ngay As Date = ngayserver()
        dtTo.Value = Format(ngay, "yyyy-MM-dd")
        dtDate.Value = dtTo.Value
        ' Moves the start date back to the first of the month. For example, on day 17 this adds 1
        ' - 17 = -16 days.
        dtFrom.Value = dtTo.Value.AddDays(1 - dtTo.Value.Day)
        LoadInfo()
    End Sub

    ''' <summary>
    ''' Fills the header, the voucher lines and the candidate cards, in that order. The order
    ''' matters because the cards already on the voucher are removed from the candidate list
    ''' afterwards. Everything ends with binding the lookup combos.
    ''' </summary>
    Private Sub LoadInfo()
        Dim tb As DataTable
        If _ID <> 0 Then

            tb = bCard.ThongtinPhieuQuidoi(_ID)
            If Not tb Is Nothing AndAlso tb.Rows.Count > 0 Then
                dtDate.Value = tb.Rows(0).Item("dtDate")
                txtNote.Text = tb.Rows(0).Item("Note").ToString
                If Not IsDBNull(tb.Rows(0).Item("fromDate")) Then
                    Chtime.Checked = True
                    dtFrom.Value = tb.Rows(0).Item("fromDate")
                    dtTo.Value = tb.Rows(0).Item("toDate")
                End If
            End If
        End If
        ' The detail table is requested even when _ID is 0, and Grid is bound to whatever comes
        ' back.
        tb = bCard.ChitietTheQuidoiDiem(_ID)
        ' Diemhientai holds the card's current points for display; the detail query may not return
        ' it.
        If Not tb Is Nothing AndAlso Not tb.Columns.Contains("Diemhientai") Then
            tb.Columns.Add("Diemhientai", GetType(Double))
        End If
        ' Card_ID is the key, so a card can appear only once per voucher.
        If Not tb Is Nothing Then tb.PrimaryKey = New DataColumn() {tb.Columns("Card_ID")}
        Grid.DataSource = tb

        LoadThe()
        Dim tbThe As DataTable = CType(GridThe.DataSource, DataTable)
        ' When editing a voucher, each card already on it gets its current points from the card
        ' list. That card is then removed from the list so it cannot be added twice.
        If _ID <> 0 AndAlso Not tb Is Nothing AndAlso Not tbThe Is Nothing Then
            Dim DRs As DataRow()
            For Each dr As DataRow In tb.Rows
                ' Quotes are doubled so a quote inside a card ID cannot end the literal in the
                ' DataTable expression.
                DRs = tbThe.Select("ID='" + ReplaceSpecialCharacter(dr.Item("Card_ID").ToString).Replace("'", "''") + "'")
                If DRs.Length > 0 Then
                    dr.Item("Diemhientai") = DRs(0).Item("Diem")
                    tbThe.Rows.Remove(DRs(0))
                End If
            Next

        End If
        tb = bCard.DanhSachLoaithe
        If Not tb Is Nothing Then
            ' A leading "Tất cả" row with ID 0 is added; FilterThe treats 0 as meaning no
            ' card-type filter.
            Dim dr As DataRow = tb.NewRow
            dr("ID") = 0
            dr("Name") = "Tất cả"
            tb.Rows.InsertAt(dr, 0)
        End If
        cboLoai.DisplayMember = "Name"
        cboLoai.ValueMember = "ID"
        cboLoai.DataSource = tb


        cboQuatang.DisplayMember = "Name"
        ' This combo serves as the value list of Grid's sQuatang column, so its value is the gift
        ' name. cboQua below uses the gift ID instead.
        cboQuatang.ValueMember = "Name"
        cboQuatang.DataSource = bCard.DanhSachQuatang

        cboQua.DisplayMember = "Name"
        cboQua.ValueMember = "ID"
        cboQua.DataSource = bCard.DanhSachQuatang

    End Sub
    ''' <summary>
    ''' With Chtime checked, cards are listed for the date range, otherwise all redeemable cards are
    ''' listed. The snapshot is copied before any filtering or row removal.
    ''' </summary>
    Private Sub LoadThe()
        Dim tb As DataTable
        If Chtime.Checked Then
            tb = bCard.DanhSachTheDiemTheoNgay(_ID, dtFrom.Value, dtTo.Value)
        Else
            tb = bCard.DanhSachThe_Doidiem(_ID)
        End If

        If tb Is Nothing Then Exit Sub
        tb.PrimaryKey = New DataColumn() {tb.Columns("ID")}
        tbOrginThe = tb.Copy
        tb.DefaultView.RowFilter = "not Object_ID is null AND Valid=True"
        GridThe.DataSource = tb
        ' On the first load cboLoai is not bound yet, so FilterThe returns early and the default
        ' filter set just above stays in force.
        FilterThe()
    End Sub

    ''' <summary>
    ''' Keeps the totals consistent after an edit. In gift rows (Doiqua True), changing Slg
    ''' recomputes TongDiemDoiQua = Diem × Slg. In deduction rows, changing TongDiemDoiQua
    ''' recomputes Tiencantru = TongDiemDoiQua × mbc.Cantruno.
    ''' </summary>
    Private Sub Grid_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grid.AfterCellUpdate
        Dim R As UltraGridRow = Grid.ActiveRow
        If R Is Nothing OrElse R.Index = -1 Then Exit Sub
        Dim nameUpdate As String = e.Cell.Column.Key.ToLower
        Dim Doiqua As Boolean
        Doiqua = IsNull(R.Cells("Doiqua").Value, Doiqua)
        Select Case nameUpdate
            Case "slg"
                If Doiqua Then
                    R.Cells("TongDiemDoiQua").Value = IsNull(R.Cells("Diem").Value, 0) * IsNull(R.Cells("Slg").Value, 0)
                    R.Update()
                End If
            Case "TongDiemDoiQua".ToLower
                If Not Doiqua Then
                    R.Cells("Tiencantru").Value = IsNull(R.Cells("TongDiemDoiQua").Value, 0) * mbc.Cantruno
                    R.Update()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Rejects edits to the field that the row's mode derives: Slg can be typed only in gift rows
    ''' and TongDiemDoiQua only in deduction rows.
    ''' </summary>
    Private Sub Grid_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grid.CellChange
        Dim R As UltraGridRow = Grid.ActiveRow
        If R Is Nothing OrElse R.Index = -1 Then Exit Sub
        Dim nameUpdate As String = e.Cell.Column.Key.ToLower
        Dim Doiqua As Boolean
        Doiqua = IsNull(R.Cells("Doiqua").Value, Doiqua)
        Select Case nameUpdate
            Case "slg"
                If Not Doiqua Then
                    e.Cell.CancelUpdate()
                End If
            Case "TongDiemDoiQua".ToLower
                If Doiqua Then
                    e.Cell.CancelUpdate()
                End If
        End Select
    End Sub

    Private Sub Grid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles Grid.DoubleClickRow
        bntRemove.PerformClick()
    End Sub

    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        If fGrid Then Exit Sub
        fGrid = True
        Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        clsuf.FormatGridFromDB(Me.Name, sender, m_Lang)
        ' Picking from this dropdown fires cboQuatang_RowSelected, which fills the rest of the
        ' row.
        e.Layout.Bands(0).Columns("sQuatang").ValueList = cboQuatang
    End Sub

    Private Sub GridThe_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles GridThe.DoubleClickRow
        If Not GridThe.ActiveRow Is Nothing Then
            ' Double-click toggles the card's check mark for bntAdd.
            GridThe.ActiveRow.Cells("IsChange").Value = Not GridThe.ActiveRow.Cells("IsChange").Value
            GridThe.ActiveRow.Update()
        End If
    End Sub

    Private Sub GridThe_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridThe.InitializeLayout
        If fGridThe Then Exit Sub
        fGridThe = True
        GridThe.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        clsuf.FormatGridFromDB(Me.Name, sender, m_Lang)
    End Sub

    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown, GridThe.KeyDown
        If e.Control AndAlso e.KeyCode = Keys.Z Then
            ' Ctrl+Z opens the column-layout dialog for whichever grid has focus, and Ctrl+E
            ' exports that grid to Excel.
            Dim frm As New FrmFormatUltraGrid(Me.Name, CType(sender, UltraWinGrid.UltraGrid), m_Lang)
            frm.ShowDialog()
            frm.Dispose()
        ElseIf e.Control AndAlso e.KeyCode = Keys.E Then
            ExportExcel(CType(sender, UltraWinGrid.UltraGrid), "")
        End If
    End Sub

    Private Sub cboQuatang_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboQuatang.InitializeLayout
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next i
        e.Layout.Bands(0).Columns("Name").Hidden = False
        e.Layout.Bands(0).Columns("Name").Header.Caption = "Tên"
    End Sub

    ''' <summary>
    ''' Applies the gift chosen in a Grid row. A gift with NV = 0 switches the row to gift mode, and
    ''' any other value switches it to deduction mode. In both cases the amounts are recomputed from
    ''' the card's points in the snapshot.
    ''' </summary>
    Private Sub cboQuatang_RowSelected(ByVal sender As Object, _
ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles cboQuatang.RowSelected
        Dim R As UltraGridRow = Grid.ActiveRow
        If R Is Nothing OrElse R.Index = -1 OrElse e.Row Is Nothing Then Exit Sub
        R.Cells("Quatang_ID").Value = e.Row.Cells("ID").Value
        Dim ApplRank As Double = e.Row.Cells("KH").Value
        Dim NVRank As Double = e.Row.Cells("NV").Value
        R.Cells("Diem").Value = ApplRank
        R.Cells("Doiqua").Value = (NVRank = 0)
        Dim cardCode As String = R.Cells("Card_ID").Value.ToString
        Dim drs As DataRow() = tbOrginThe.Select("ID='" + ReplaceSpecialCharacter(cardCode).Replace("'", "''") + "'")
        If drs.Length > 0 Then
            Dim points As Double = IsNull(drs(0).Item("Diem"), 0)
            Dim tcn As Integer = 0
            If NVRank <> 0 Then
                ' Deduction mode spends all of the card's points. Tiencantru is the points times
                ' mbc.Cantruno, rounded through m_strFormatCur.
                If mbc.Cantruno <> 0 Then
                    tcn = CDbl(Format(points * mbc.Cantruno, m_strFormatCur))
                End If
                R.Cells("Slg").Value = DBNull.Value
                R.Cells("Tiencantru").Value = tcn
                R.Cells("TongDiemDoiQua").Value = points
            Else
                If ApplRank <> 0 Then
                    ' The \ operator rounds Double operands to whole numbers first, so the
                    ' quotient can come out one too high; the next line corrects it. For example,
                    ' 250 points at cost 100 gives 2 gifts and a total of 200.
                    tcn = points \ ApplRank
                    If tcn * ApplRank > points Then tcn = tcn - 1
                End If
                R.Cells("Slg").Value = tcn
                R.Cells("Tiencantru").Value = DBNull.Value
                R.Cells("TongDiemDoiQua").Value = R.Cells("Diem").Value * R.Cells("Slg").Value
            End If
        End If

        R.Update()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim r As UltraGridRow
        ' Checks every row the grid currently shows; LinkLabel2 below clears them the same way.
        For Each r In GridThe.Rows
            r.Cells("IsChange").Value = True
        Next
        GridThe.UpdateData()
    End Sub
    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Dim r As UltraGridRow
        For Each r In GridThe.Rows
            r.Cells("IsChange").Value = False
        Next
        GridThe.UpdateData()
    End Sub

    Private Sub cboLoai_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboLoai.SelectedIndexChanged
        FilterThe()
    End Sub
    ''' <summary>
    ''' Rebuilds the candidate filter from the card type and the minimum points. For example, type 3
    ''' with a minimum of 50 gives "not Object_ID is null AND Valid=True AND Type_ID=3 AND
    ''' Diem&gt;=50".
    ''' </summary>
    Private Sub FilterThe()
        If cboLoai.SelectedValue Is Nothing Then Exit Sub
        Dim tbThe As DataTable = CType(GridThe.DataSource, DataTable)
        If tbThe Is Nothing Then Exit Sub
        Dim flt As String = ""
        If cboLoai.SelectedValue <> 0 Then
            flt = "not Object_ID is null AND Valid=True AND Type_ID=" & cboLoai.SelectedValue
        Else
            flt = "not Object_ID is null AND Valid=True"
        End If
        If txtPoint.Text <> "" AndAlso IsNumeric(txtPoint.Text) Then
            ' Invariant culture guarantees a "." decimal point, which the DataView expression
            ' syntax requires.
            flt = flt + " AND Diem>=" + CDbl(txtPoint.Text).ToString(System.Globalization.CultureInfo.InvariantCulture)
        End If
        tbThe.DefaultView.RowFilter = flt

    End Sub

    ''' <summary>
    ''' Moves each checked card that the current filter shows into the voucher, then removes it from
    ''' the candidate list even if it was already on the voucher. The gift chosen in cboQua applies
    ''' to every card. With no gift chosen, ChonQuatang picks one per card.
    ''' </summary>
    Private Sub bntAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntAdd.Click
        Dim tbGrid As DataTable = CType(Grid.DataSource, DataTable)
        Dim DRs As DataRow()
        If tbGrid Is Nothing Then Exit Sub
        ' Commits any check box still being edited, so the IsChange test below sees it.
        GridThe.UpdateData()

        Dim tbThe As DataTable = CType(GridThe.DataSource, DataTable)
        If tbThe Is Nothing Then Exit Sub
        Dim flt As String = ""
        If Not tbThe.DefaultView.RowFilter Is Nothing Then flt = tbThe.DefaultView.RowFilter
        If flt <> "" Then
            flt += " AND IsChange=True"
        Else
            flt = "IsChange=True"
        End If
        Dim dr As DataRow
        Dim drs2 As DataRow()
        DRs = tbThe.Select(flt)
        Dim quatangID As Integer = 0
        Dim quatangName As String = ""
        Dim allQua As Boolean = True
        If Not cboQua.Value Is Nothing Then
            quatangID = CInt(cboQua.Value)
            quatangName = cboQua.Text
            If Not cboQua.ActiveRow Is Nothing Then
                ' A gift flagged NV is redeemed by deduction rather than by quantity.
                Dim nv As Boolean = CBool(cboQua.ActiveRow.Cells("NV").Value)
                If nv Then allQua = False
            End If
        End If

        For Each drthe As DataRow In DRs
            Dim pointHT As Double = IsNull(drthe.Item("Diem"), 0)
            drs2 = tbGrid.Select("Card_ID='" + ReplaceSpecialCharacter(drthe.Item("ID").ToString).Replace("'", "''") + "'")
            If drs2.Length = 0 Then
                dr = tbGrid.NewRow
                dr("Diemhientai") = pointHT
                dr("Card_ID") = drthe.Item("ID").ToString
                dr("Object_ID") = drthe.Item("Object_ID").ToString
                dr("MaKhachHang") = drthe.Item("MaKhachHang").ToString
                dr("TenKhachHang") = drthe.Item("TenKhachHang").ToString
                dr("DiaChi") = drthe.Item("DiaChi").ToString
                dr("DienThoai") = drthe.Item("DienThoai").ToString
                If cboQua.Value Is Nothing Then
                    quatangID = ChonQuatang(drthe.Item("ID").ToString, allQua)
                End If
                dr("Doiqua") = allQua
                If quatangID <> 0 Then
                    Dim tbQua As DataTable = CType(cboQuatang.DataSource, DataTable)
                    If Not tbQua Is Nothing Then
                        drs2 = tbQua.Select("ID=" + quatangID.ToString)
                        If drs2.Length > 0 Then
                            dr("Quatang_ID") = drs2(0).Item("ID")
                            dr("sQuaTang") = drs2(0).Item("Name").ToString
                            Dim ApplRank As Double = drs2(0).Item("KH")
                            dr("Diem") = ApplRank
                            If allQua Then
                                Dim nSl As Integer = 1
                                ' With fewer points than one gift costs, the quantity stays 1. For
                                ' example, 80 points against a cost of 100 gives a total of 100,
                                ' which SAVE then rejects.
                                If ApplRank <> 0 AndAlso pointHT >= ApplRank Then
                                    nSl = pointHT \ ApplRank
                                    If nSl * ApplRank > pointHT Then nSl = nSl - 1
                                End If
                                dr("Slg") = nSl
                                dr("TongDiemDoiQua") = dr("Slg") * dr("Diem")
                            Else
                                dr("Tiencantru") = CDbl(Format(pointHT * mbc.Cantruno, m_strFormatCur))
                                dr("TongDiemDoiQua") = pointHT
                            End If

                        End If
                    End If

                End If
                tbGrid.Rows.Add(dr)
            End If
            tbThe.Rows.Remove(drthe)
        Next
    End Sub
    ''' <summary>
    ''' Returns the ID of the most expensive gift the card can afford, and sets Doiqua from that
    ''' gift's NV flag. For example, with costs 50, 100 and 300 and a balance of 250, the walk stops
    ''' at 300 and returns the gift costing 100. It returns 0 if the card is not in the snapshot or
    ''' no gift is affordable; Doiqua is then unchanged.
    ''' </summary>
    Private Function ChonQuatang(ByVal Card_ID As String, ByRef Doiqua As Boolean) As Integer
        If Not cboQua.Value Is Nothing Then Return CInt(cboQua.Value)
        Dim tbQua As DataTable = CType(cboQuatang.DataSource, DataTable)
        If tbQua Is Nothing Then Return 0
        Dim drs As DataRow()
        Dim pointNV As Double = 0
        drs = tbOrginThe.Select("ID='" + ReplaceSpecialCharacter(Card_ID).Replace("'", "''") + "'")
        If drs.Length = 0 Then Return 0
        pointNV = drs(0).Item("Diem")
        Dim flt As String = "KH"
        ' The sort stays on the gift table's default view after this call.
        tbQua.DefaultView.Sort = flt + " asc"
        Dim QuaID As Integer = 0
        For Each dr As DataRow In tbQua.DefaultView.ToTable().Rows
            If dr(flt) <= pointNV Then
                QuaID = dr("ID")
                If dr("NV") = 0 Then
                    Doiqua = True
                Else
                    Doiqua = False
                End If
            Else
                Exit For
            End If
        Next
        Return QuaID
    End Function
    ''' <summary>
    ''' Moves the selected voucher lines, plus the active line, back to the candidate list. A card
    ''' is restored from the snapshot only if it is not already listed there.
    ''' </summary>
    Private Sub bntRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntRemove.Click
        Grid.UpdateData()
        GridThe.UpdateData()
        Dim tbGrid As DataTable = CType(Grid.DataSource, DataTable)
        Dim tbThe As DataTable
        Dim DRs As DataRow()
        If tbGrid Is Nothing Then Exit Sub
        tbThe = CType(GridThe.DataSource, DataTable)
        If tbThe Is Nothing Then Exit Sub
        If Not Grid.ActiveRow Is Nothing Then Grid.ActiveRow.Selected = True
        ' The loop relies on each Delete taking the row out of the selection.
        While Grid.Selected.Rows.Count > 0
            Dim R As UltraGridRow = Grid.Selected.Rows(0)
            DRs = tbThe.Select("ID='" + ReplaceSpecialCharacter(R.Cells("Card_ID").Value.ToString).Replace("'", "''") + "'")
            If DRs.Length = 0 Then
                Dim drs2 As DataRow() = tbOrginThe.Select("ID='" + ReplaceSpecialCharacter(R.Cells("Card_ID").Value.ToString).Replace("'", "''") + "'")
                If drs2.Length > 0 Then tbThe.ImportRow(drs2(0))
            End If
            ' False removes the row without asking for confirmation.
            R.Delete(False)
        End While
        tbThe.DefaultView.Sort = "ID asc"
    End Sub
    ''' <summary>
    ''' Checks every line before saving. Each line must have a gift and a card that is present in
    ''' the snapshot, and the card's points must cover TongDiemDoiQua. For example, 180 points
    ''' against a total of 200 fails. The first failure shows a message and returns False.
    ''' </summary>
    Private Function SAVE() As Boolean
        Grid.UpdateData()
        Dim tbGrid As DataTable = CType(Grid.DataSource, DataTable)
        If tbGrid Is Nothing OrElse tbGrid.Rows.Count = 0 Then
            ShowMsg("Chưa có thông tin thẻ", "Thông báo")
            Return False
        End If
        Dim Quatang_ID As Integer
        Dim Slg As Double
        Dim TongDiemDoiQua As Double
        Dim Doiqua As Boolean
        Dim Card_ID As String
        Dim drs As DataRow()
        Dim pointNV As Double
        For Each dr As DataRow In tbGrid.Rows
            ' Lines removed by bntRemove can remain in the table marked Deleted. They are skipped
            ' here but are still part of the table passed on below.
            If dr.RowState <> DataRowState.Deleted Then
                Quatang_ID = IsNull(dr.Item("Quatang_ID"), 0)
                Slg = IsNull(dr.Item("Slg"), 0)
                TongDiemDoiQua = IsNull(dr.Item("TongDiemDoiQua"), 0)
                Doiqua = IsNull(dr.Item("Doiqua"), False)
                Card_ID = dr.Item("Card_ID").ToString
                If Quatang_ID = 0 Then
                    ShowMsg("Thẻ '" + Card_ID + "' chưa chọn quà tặng!", "Thông báo")
                    Return False
                End If
                drs = tbOrginThe.Select("ID='" + ReplaceSpecialCharacter(Card_ID).Replace("'", "''") + "'")
                If drs.Length > 0 Then
                    pointNV = IsNull(drs(0).Item("Diem"), 0)
                    If pointNV < TongDiemDoiQua Then
                        ShowMsg("Thẻ '" + Card_ID + "' -> Điểm hiện tại (" + pointNV.ToString + ") nhỏ hơn điểm đổi quà(" + TongDiemDoiQua.ToString + ")", "Thông báo")
                        Return False
                    End If
                Else
                    ShowMsg("Thẻ '" + Card_ID + "' không hợp lệ!", "Thông báo")
                    Return False
                End If
            End If
        Next
        Return bCard.CapNhatQuidoiDiem(_ID, dtDate.Value, Chtime.Checked, dtFrom.Value, dtTo.Value, txtNote.Text, tbGrid)
    End Function
    Private Sub bntSAVE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntSAVE.Click
        If SAVE() Then
            fOK = True
            ShowMsgInfo("Đã lưu dữ liệu!", m_MsgCaption)
            ' After a new voucher is saved, the form reloads so another can be entered; after an
            ' edit, the dialog closes.
            If _ID = 0 Then
                LoadInfo()
            Else
                Me.Close()
            End If
        End If
    End Sub

    Private Sub txtPoint_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPoint.TextChanged
        FilterThe()
    End Sub

    Private Sub cboQua_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboQua.AfterCloseUp
        Dim cbo As UltraWinGrid.UltraCombo = CType(sender, UltraWinGrid.UltraCombo)
        FilterOwnerCombo_CloseUp(cbo, "")
    End Sub

    Private Sub cboQua_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboQua.KeyUp
        ' Enter moves focus on as Tab would. Other keys open the list and re-filter it by the
        ' typed text, and the arrow keys are left alone for navigation.
        If e.KeyCode = Keys.Return Then
            SendKeys.Send(vbTab)
            Exit Sub
        End If
        Dim cbo As UltraWinGrid.UltraCombo = CType(sender, UltraWinGrid.UltraCombo)
        If Not cbo.IsDroppedDown Then cbo.ToggleDropdown()
        Dim Caption As String = ""
        Select Case e.KeyCode
            Case Keys.Back, Keys.Delete
                FilterOwnerCombo(cbo, Caption)
            Case Keys.Escape
                cbo.Text = ""
                FilterOwnerCombo(cbo, Caption)
            Case Keys.Left, Keys.Up, Keys.Right, Keys.Down
            Case Else
                FilterOwnerCombo(cbo, Caption)
        End Select
    End Sub

    Private Sub cboQua_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboQua.InitializeLayout
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next i
        e.Layout.Bands(0).Columns("Name").Hidden = False
        e.Layout.Bands(0).Columns("Name").Header.Caption = "Tên"
    End Sub

    Private Sub Chtime_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chtime.CheckedChanged
        ' Only enables the date range; the card list is reloaded when Refresh is clicked.
        GrTime.Enabled = Chtime.Checked
    End Sub

    Private Sub bntRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntRefresh.Click
        LoadThe()
    End Sub
End Class
