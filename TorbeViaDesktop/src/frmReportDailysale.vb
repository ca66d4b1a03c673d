' Shows a daily sales report for a chosen date range. Refresh passes the range to the report
' object and binds the result to the grid. The grid's layout is set up only on its first binding.
' Errors raised by the report object are shown to the user as messages.
Imports System.Data.SqlClient
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.Ulti.ClsUti
Imports TorbeVia.BLL
Imports TorbeVia.Ulti.ClsFormatUltraGrid
Public Class frmReportDailysale
    ''' <summary>
    ''' Declared WithEvents so its _errorRaise event reaches the message handler below.
    ''' </summary>
    Private WithEvents cls As New B_ReportOfOrder
    Private Sub cls__errorRaise(ByVal messege As String) Handles cls._errorRaise
        ShowMsg(messege, "Thông báo")
    End Sub

    Private Sub frmReportSaleProduct_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control = True Then
            If e.KeyCode = Keys.L Then
                FormatLang()
            End If
        End If
    End Sub
    Private Sub LoadLang()
        clsLang.FormatLang(m_Lang, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub
    Private Sub FormatLang()
        Dim frm As New FrmFormatLangForm(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
        frm.Show()
    End Sub
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub

    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        bntExport.Visible = QuyenExportExcel
        ' The server's date is used rather than the local clock, cut to the day.
        Dim dateNow As Date = Format(ngayserver(), "yyyy-MM-dd")
        dtTo.Value = dateNow
        ' Moves back to the first of the month: on the 17th, AddDays(1 - 17) gives AddDays(-16),
        ' the 1st. The default range runs from there to today.
        dtFrom.Value = dateNow.AddDays(1 - dateNow.Day)
        ' Translated texts are applied only when m_Lang is not 1.
        If m_Lang <> 1 Then LoadLang()
        SetInfoTitle(Me, "")
        ' Copied after SetInfoTitle, so the window caption matches the label.
        Me.Text = UltraLabel1.Text
    End Sub
    Private fGrid As Boolean = False
    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        ' The flag makes this setup run once per form. Later layout events, such as rebinding on
        ' Refresh, skip it.
        If fGrid Then
            Exit Sub
        End If
        fGrid = True
        ' These columns must be in the report result, because they are looked up by name.
        e.Layout.Bands(0).Columns("IDSort").Hidden = True
        e.Layout.Bands(0).Columns("s_Product_ID").Hidden = True
        e.Layout.Bands(0).Columns("f_Convert").Hidden = True
        clsuf.FormatGridFromDB(Me.Name, CType(sender, Infragistics.Win.UltraWinGrid.UltraGrid), m_Lang)
    End Sub
    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        ' Ctrl+Z opens the grid format dialog for this form, and Ctrl+E exports the grid.
        If e.Control = True AndAlso e.KeyCode = Keys.Z Then
            Dim frm As New FrmFormatUltraGrid(Me.Name, CType(sender, Infragistics.Win.UltraWinGrid.UltraGrid), m_Lang)
            frm.ShowDialog()
        ElseIf e.Control = True AndAlso e.KeyCode = Keys.E Then
            ExportExcel(CType(sender, Infragistics.Win.UltraWinGrid.UltraGrid), "")
        End If
    End Sub
    Private Sub bntExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntExport.Click
        ExportExcel(Me.Grid, "")
    End Sub
    Private Sub LoadList()
        ' The range is passed as picked. Nothing here checks that From is not after To.
        Grid.DataSource = cls.rptTheodoibanhangTheongay(m_CPUID, dtFrom.Value, dtTo.Value)
    End Sub
    Private Sub bntRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntRefresh.Click
        LoadList()
    End Sub
    Private Sub txtTop_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim kc As Integer = Asc(e.KeyChar)
        clsu.TextBox_KeyPress(kc, CType(sender, Windows.Forms.TextBox))
        ' If the helper leaves kc at 0, the key is marked handled so the character is not typed.
        If kc = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtTop_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        clsu.TextBox_Change("#,##0", CType(sender, Windows.Forms.TextBox))
    End Sub
End Class
