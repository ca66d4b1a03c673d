' A report form for a chosen date range. Refresh asks the report object for a DataSet of five
' tables and binds each table to its own grid. Print sends that same DataSet, with the two dates
' as parameters, to the rptChitietNgay Crystal report. Print does nothing until a refresh has
' returned data. Each grid's layout is formatted from stored settings only the first time it
' initializes.
Imports TorbeVia.Ulti

Partial Public Class frmBaocaochitietNgay
    Private WithEvents cls As New TorbeVia.BLL.B_ReportOfOrder
    Private fGrid, fGrid2, fGrid3, fGrid4, fGrid5 As Boolean
    Private Sub cls__errorRaise(ByVal messege As String) Handles cls._errorRaise
        ShowMsg(messege, "Thông báo")
    End Sub
    ''' <summary>
    ''' F5 triggers Refresh and Ctrl+P triggers Print through their buttons, so keys and clicks run
    ''' the same code.
    ''' </summary>
    Private Sub frmReportSaleProduct_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then bntRefresh.PerformClick()
        If e.Control AndAlso e.KeyCode = Keys.P Then bntPrint.PerformClick()
    End Sub
    Private Sub LoadLang()
        clsLang.FormatLang(m_Lang, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub
    Private Sub FormatLang()
        Dim obj As New FrmFormatLangForm(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
        obj.Show()
    End Sub
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub

    Private Sub Frm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' Formatting to yyyy-MM-dd and converting back drops the time part, so both pickers start
        ' at midnight of ngayserver.
        Dim d As Date = CDate(Format(ngayserver, "yyyy-MM-dd"))
        dtTo.Value = d
        dtFrom.Value = d
        ' Language formatting runs only when m_Lang is not 1.
        If m_Lang <> 1 Then LoadLang()
        SetInfoTitle(Me, "")
        ' Set after SetInfoTitle, so the window caption matches the label's final text.
        Me.Text = UltraLabel1.Text
    End Sub

    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridOrder.InitializeLayout
        ' The flag lets FormatGridFromDB run once per grid. InitializeLayout can fire again each
        ' time LoadList reassigns DataSource, and stored formatting would otherwise be reapplied.
        If fGrid Then Exit Sub
        fGrid = True
        clsuf.FormatGridFromDB(Me.Name, sender, m_Lang)
    End Sub
    Private Sub GridIncome_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridIncome.InitializeLayout
        If fGrid2 Then Exit Sub
        fGrid2 = True
        clsuf.FormatGridFromDB(Me.Name, sender, m_Lang)
    End Sub
    Private Sub GridImport_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridImport.InitializeLayout
        If fGrid3 Then Exit Sub
        fGrid3 = True
        clsuf.FormatGridFromDB(Me.Name, sender, m_Lang)
    End Sub
    Private Sub GridOutcome_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridOutcome.InitializeLayout
        If fGrid4 Then Exit Sub
        fGrid4 = True
        clsuf.FormatGridFromDB(Me.Name, sender, m_Lang)
    End Sub
    Private Sub GridQuitien_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridQuitien.InitializeLayout
        If fGrid5 Then Exit Sub
        fGrid5 = True
        clsuf.FormatGridFromDB(Me.Name, sender, m_Lang)
    End Sub
    ''' <summary>
    ''' Shared by all five grids. The sender decides which grid the format dialog (Ctrl+Z) or the
    ''' Excel export (Ctrl+E) acts on.
    ''' </summary>
    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridOrder.KeyDown, GridImport.KeyDown, GridOutcome.KeyDown, GridQuitien.KeyDown, GridIncome.KeyDown
        If e.Control AndAlso e.KeyCode = Keys.Z Then
            Dim frm As New FrmFormatUltraGrid(Me.Name, sender, m_Lang)
            frm.ShowDialog()
        ElseIf e.Control AndAlso e.KeyCode = Keys.E Then
            ExportExcel(sender, "")
        End If
    End Sub
    ''' <summary>
    ''' Shared by LoadList and Print. If a load throws, the previous data stays here, so Print can
    ''' show older results than the current dates.
    ''' </summary>
    Dim dsData As DataSet
    Private Sub bntExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntPrint.Click
        If dsData Is Nothing Then Exit Sub
        Dim rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument = Nothing
        Try
            Dim clsReport As New ClsReport
            rpt = clsReport.InitReport(Application.StartupPath & "\Reports\rptChitietNgay.rpt", True)
            ' An early exit still passes through Finally.
            If rpt Is Nothing Then Exit Sub
            rpt.SetDataSource(dsData)
            clsReport.SetParameter(rpt, dtFrom.Value, dtTo.Value)
            Using frm As New FrmReport
                frm.rpt.ReportSource = rpt
                frm.ShowDialog()
            End Using
        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        Finally
            ' Runs on every path, including errors, so the report document is closed and released
            ' after the viewer returns.
            If rpt IsNot Nothing Then
                rpt.Close()
                rpt.Dispose()
            End If
        End Try
    End Sub
    Private Sub LoadList()
        Try
            dsData = cls.rptChitietNgay(m_CPUID, dtFrom.Value, dtTo.Value)
            If Not dsData Is Nothing Then
                ' Table order is fixed: 0 to 4 map to Order, Income, Import, Outcome and Quitien.
                ' A result with fewer tables fails at the first missing index, after the earlier
                ' grids are already bound, and the Catch shows the error.
                GridOrder.DataSource = dsData.Tables(0)
                GridIncome.DataSource = dsData.Tables(1)
                GridImport.DataSource = dsData.Tables(2)
                GridOutcome.DataSource = dsData.Tables(3)
                GridQuitien.DataSource = dsData.Tables(4)
            End If
        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        End Try
    End Sub
    Private Sub bntRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntRefresh.Click
        LoadList()
    End Sub

    Private Sub txtTop_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim KeyAscii As Integer = Asc(e.KeyChar)
        clsu.TextBox_KeyPress(KeyAscii, sender)
        ' If KeyAscii comes back 0 from TextBox_KeyPress, the key is marked handled so it never
        ' reaches the text box.
        If KeyAscii = 0 Then
            e.Handled = True
            Exit Sub
        End If
    End Sub
    Private Sub txtTop_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Passes the "#,##0" pattern (grouped thousands, no decimals) for the text to be
        ' reformatted as it changes.
        clsu.TextBox_Change("#,##0", sender)
    End Sub
End Class
