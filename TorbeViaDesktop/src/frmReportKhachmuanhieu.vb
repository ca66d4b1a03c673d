''' <summary>
''' Shows a grid report for a date range and a count typed into txtTop, filled by
''' cls.rptThongkeTopMuahang only when Refresh is clicked. The form does not load data on open; it
''' only sets the range to run from the first of the server's current month to the server date.
''' Errors from cls arrive through its _errorRaise event and are shown as messages. Ctrl+L edits
''' form captions, while Ctrl+Z and Ctrl+E on the grid open layout settings or export to Excel.
''' </summary>
Public Class frmReportKhachmuanhieu
    Private WithEvents cls As New BLL.B_ReportOfOrder
    Private Sub cls__errorRaise(ByVal messege As String) Handles cls._errorRaise
        ShowMsg(messege, "Thông báo")
    End Sub

    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub
    Private Sub frmReportKhachmuanhieu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control Then
            If e.KeyCode = Keys.L Then
                FormatLang()
            End If
        End If
    End Sub
    Private Sub LoadLang()
        clsLang.FormatLang(m_Lang, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub

    Private Sub FormatLang()
        Dim f As New FrmFormatLangForm(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
        f.Show()
    End Sub

    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        bntExport.Visible = QuyenExportExcel

        ' Formatting to "yyyy-MM-dd" and converting back to Date drops the time of day from
        ' ngayserver.
        Dim dt As Date = Format(ngayserver, "yyyy-MM-dd")
        dtTo.Value = dt
        ' Moves back to day 1 of the month; for the 15th, AddDays(1 - 15) goes back 14 days.
        dtFrom.Value = dt.AddDays(1 - dt.Day)
        If m_Lang <> 1 Then LoadLang()
        SetInfoTitle(Me, "")
        ' Runs after LoadLang so the window title copies the label in the chosen language.
        Me.Text = UltraLabel1.Text
    End Sub
    Private fGrid As Boolean = False
#Region "Element Grid"
    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        ' InitializeLayout can fire again on each rebind; the flag applies the stored grid format
        ' only the first time.
        If fGrid = True Then Exit Sub
        fGrid = True
        clsuf.FormatGridFromDB(Name, sender, m_Lang)
    End Sub
    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        If e.Control AndAlso e.KeyCode = Keys.Z Then
            Dim fm As New Ulti.FrmFormatUltraGrid(Name, sender, m_Lang)
            fm.ShowDialog()
        ElseIf e.Control AndAlso e.KeyCode = Keys.E Then
            ExportExcel(sender, "")
        End If
    End Sub
#End Region
#Region "Export Excel"
    Private Sub bntExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntExport.Click
        ExportExcel(Grid, "")
    End Sub
#End Region
    Private Sub LoadList()
        Dim _KPC As Integer = 0
        ' Empty or non-numeric text passes 0 to the report method.
        If IsNumeric(txtTop.Text) Then _KPC = CInt(txtTop.Text)
        Me.Grid.DataSource = cls.rptThongkeTopMuahang(dtFrom.Value, dtTo.Value, _KPC)
    End Sub
    Private Sub bntRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntRefresh.Click
        LoadList()
    End Sub
#Region "Format Number"
    Private Sub txtTop_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTop.KeyPress
        Dim iKey As Integer = Asc(e.KeyChar)
        clsu.TextBox_KeyPress(iKey, CType(sender, TextBox))
        ' A key code of 0 after the helper call marks the keystroke handled, so it is discarded.
        If iKey = 0 Then e.Handled = True
    End Sub
    Private Sub txtTop_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTop.TextChanged
        ' Reapplies the "#,##0" pattern on every change to the text.
        clsu.TextBox_Change("#,##0", CType(sender, TextBox))
    End Sub
#End Region

End Class
