''' <summary>
''' A modal dialog that lists import slips for a date range, maps each slip's store and payment-term
''' codes onto local store and term IDs, lets the user tick slips, and downloads the ticked ones
''' through the shared clsSyncData instance. Load fills the store and term lookup tables first,
''' because LoadList resolves codes against them and the main grid's drop-down columns are bound to
''' the controls that display them. Activating a slip row shows its detail lines in GridProduct.
''' ShowForm returns True once at least one download has succeeded while the dialog was open.
''' </summary>
Public Class frmDownloadImport
    Dim cls As New clsSyncData
    ''' <summary>
    ''' Only ever set to True, so a later failed download cannot clear an earlier success.
    ''' </summary>
    Dim fOK As Boolean = False
    Dim tbStore, tbKyhan As DataTable
    ''' <summary>
    ''' ShowDialog blocks until the form closes, so the returned flag covers every save done in the
    ''' session.
    ''' </summary>
    Public Function ShowForm() As Boolean
        Me.ShowDialog()
        Return fOK
    End Function
    Private Sub frmDownloadImport_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F2 goes through PerformClick so the keyboard path gets the same validation as the
        ' button.
        If e.KeyCode = Keys.F5 Then
            LoadList()
        ElseIf e.KeyCode = Keys.F2 Then
            btnSave.PerformClick()
        End If
    End Sub
    Private Sub frmDownloadImport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ModMain.SetInfoTitle(Me, "")
        tbStore = (New TorbeVia.BLL.BLs_Store).getList
        GridStore.DisplayMember = "s_Name"
        GridStore.ValueMember = "s_ID"
        GridStore.DataSource = tbStore

        tbKyhan = (New TorbeVia.BLL.BPaymentTerm).getList
        cboKyhan.DisplayMember = "s_Name"
        cboKyhan.ValueMember = "s_ID"
        cboKyhan.DataSource = tbKyhan

        ' Formatting to yyyy-MM-dd and parsing back drops the time part; with server time 10:30 on
        ' day D, From becomes D-1 00:00 and To becomes D 00:00.
        dtFrom.Value = CDate(Format(ngayserver().AddDays(-1), "yyyy-MM-dd"))
        dtTo.Value = dtFrom.Value.AddDays(1)

        LoadList()
    End Sub
    Private Sub LoadList()
        Dim tbl As DataTable = cls.getListImport(dtFrom.Value, dtTo.Value)
        If Not tbl Is Nothing Then
            Dim row As DataRow
            Dim dt() As DataRow
            For Each row In tbl.Rows
                Dim kho As String = row("Makho").ToString
                Dim kyhan As String = row("MaKyhan").ToString
                ' Apostrophes are doubled for the Select filter syntax. An unmatched store code
                ' falls back to the first store; if there are no stores, the column keeps its
                ' fetched value.
                dt = tbStore.Select("s_Store_ID='" & kho.Replace("'", "''") & "'")
                If dt.Length > 0 Then
                    row("s_Store_ID") = dt(0)("s_ID")
                ElseIf tbStore.Rows.Count > 0 Then
                    row("s_Store_ID") = tbStore.Rows(0)("s_ID")
                End If

                ' The term code is matched against IDKH_s, with the same fallback to the first
                ' term.
                dt = tbKyhan.Select("IDKH_s='" & kyhan.Replace("'", "''") & "'")
                If dt.Length > 0 Then
                    row("Kyhan") = dt(0)("s_ID")
                ElseIf tbKyhan.Rows.Count > 0 Then
                    row("Kyhan") = tbKyhan.Rows(0)("s_ID")
                End If
            Next
        End If
        Grid.DataSource = tbl
        ' An empty list activates no row, so the detail grid is reloaded with an empty ID here
        ' instead.
        If Grid.Rows.Count = 0 Then LoadDetail("")
    End Sub
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' Commits pending cell edits, such as a just-clicked checkbox, into the DataTable
            ' before it is filtered.
            Grid.UpdateData()
            Dim tbl As DataTable = Grid.DataSource
            If tbl Is Nothing Then Exit Sub
            Dim dt() As DataRow = tbl.Select("IsSelect=True")
            If dt.Length = 0 Then
                ModMain.ShowMsg("Chưa có phiếu nào được chọn", "Thông báo")
                Exit Sub
            End If
            Dim row As DataRow
            Dim ID As String
            ' Every ticked slip is checked before any download, so one slip missing a store or
            ' term aborts the whole batch.
            For Each row In dt
                ID = row("s_Import_ID").ToString
                If row("s_Store_ID").ToString = "" Then
                    ModMain.ShowMsg("Phiếu '" & ID & "' chưa chọn kho hàng", "Thông báo")
                    Exit Sub
                End If
                If row("Kyhan").ToString = "" Then
                    ModMain.ShowMsg("Phiếu '" & ID & "' chưa chọn kỳ hạn", "Thông báo")
                    Exit Sub
                End If
            Next
            Dim result As Integer = 0
            For Each row In dt
                ' The slip is downloaded by s_ID, while messages show s_Import_ID. A False result
                ' is simply not counted; an exception ends the loop, but earlier downloads stay
                ' done and fOK may already be True.
                If cls.DownloadImport(CStr(row("s_ID")), CStr(row("s_Store_ID")), CStr(row("Kyhan"))) = True Then
                    fOK = True
                    result += 1
                End If
            Next
            If result > 0 Then
                ModMain.ShowMsgInfo("Có (" & result.ToString & ") phiếu đã được download", "Thông báo")
                ' Reloads so the grid reflects the state after the downloads.
                LoadList()
            Else
                ModMain.ShowMsg("Không có phiếu nào được download", "Thông báo")
            End If
        Catch ex As System.Exception
            ModMain.ShowMsg(ex.Message, "Thông báo")
        End Try
    End Sub

    Private Sub Grid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.AfterRowActivate
        Try
            Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
            Dim ID As String = ""
            ' Rows with Index -1 give an empty ID, the same value LoadList uses for an empty list.
            If Not row Is Nothing AndAlso row.Index <> -1 Then
                ID = row.Cells("s_ID").Value.ToString
            End If
            LoadDetail(ID)
        Catch ex As System.Exception
            GridProduct.DataSource = Nothing
            ModMain.ShowMsg(ex.Message, "Thông báo")
        End Try
    End Sub
    Private Sub LoadDetail(ByVal ID As String)
        GridProduct.DataSource = cls.getDetailImport(ID)
    End Sub
    Private Sub Grid_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grid.CellChange
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
        If row Is Nothing OrElse row.Index = -1 Then Exit Sub
        Dim ColumnName As String = e.Cell.Column.Key.ToLower
        ' Only the tick box, store and term cells accept edits; a change in any other column is
        ' cancelled.
        If ColumnName = "isselect" OrElse ColumnName = "s_store_id" OrElse ColumnName = "kyhan" Then Exit Sub
        e.Cell.CancelUpdate()
    End Sub
    Private fGrid As Boolean = False
    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        ' Layout runs once per form, so rebinding from LoadList keeps the first layout and any
        ' stored formatting.
        If fGrid = True Then Exit Sub
        fGrid = True
        e.Layout.Bands(0).Columns("s_ID").Hidden = True
        e.Layout.Bands(0).Columns("s_Object_ID").Hidden = True
        e.Layout.Bands(0).Columns("s_Word").Hidden = True
        e.Layout.Bands(0).Columns("i_IDSort").Hidden = True
        e.Layout.Bands(0).Columns("s_Name").Hidden = True
        e.Layout.Bands(0).Columns("Curr_ID").Hidden = True

        e.Layout.Bands(0).Columns("IsSelect").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.Edit

        ModMain.clsuf.FormatGridFromDB(Me.Name, sender)

        ' The cell holds the term s_ID and shows its s_Name, through cboKyhan's ValueMember and
        ' DisplayMember.
        e.Layout.Bands(0).Columns("Kyhan").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        e.Layout.Bands(0).Columns("Kyhan").ValueList = cboKyhan

        e.Layout.Bands(0).Columns("s_Store_ID").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        e.Layout.Bands(0).Columns("s_Store_ID").ValueList = GridStore
    End Sub
    Private fGridProduct As Boolean = False
    Private Sub GridProduct_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridProduct.InitializeLayout
        If fGridProduct = True Then Exit Sub
        fGridProduct = True
        e.Layout.Bands(0).Columns("s_ID").Hidden = True
        e.Layout.Bands(0).Columns("s_Import_ID").Hidden = True
        e.Layout.Bands(0).Columns("s_Product_ID").Hidden = True
        e.Layout.Bands(0).Columns("s_Store_ID").Hidden = True
        e.Layout.Bands(0).Columns("UnitID").Hidden = True
        e.Layout.Bands(0).Columns("s_Purchase_ID").Hidden = True
        e.Layout.Bands(0).Columns("SerialNO").Hidden = True
        ModMain.clsuf.FormatGridFromDB(Me.Name, sender)
    End Sub
    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown, GridProduct.KeyDown
        ' Shared by both grids, so sender decides which grid is exported or formatted.
        If e.Control AndAlso e.KeyCode = Keys.E Then
            ModMain.ExportExcel(sender, "")
        ElseIf e.Control AndAlso e.KeyCode = Keys.Z Then
            Dim _vform As TorbeVia.Ulti.FrmFormatUltraGrid = New TorbeVia.Ulti.FrmFormatUltraGrid(Me.Name, sender, m_Lang)
            _vform.ShowDialog()
        End If
    End Sub
    Private Sub bntRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntRefresh.Click
        LoadList()
    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    Private Sub GridStore_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridStore.InitializeLayout
        Dim i As Integer
        ' Hides every store column and shows only the name, under a translated caption.
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Name").Header.Caption = TextMultiLang(m_Lang, "Kho", 1587)
    End Sub
End Class
