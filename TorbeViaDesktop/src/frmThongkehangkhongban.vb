' Lists report rows for a date range in a grid. Load seeds the range from the server date, and
' Refresh pulls dtFrom back from dtTo by the day count in txtNum before querying cls. Errors
' raised by cls come back through its _errorRaise event as a message box. Key shortcuts open the
' language editor (Ctrl+L), the grid layout dialog (Ctrl+Z) or an Excel export (Ctrl+E).
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports System.Data.OleDb
Imports TorbeVia.TransHQ
Imports TorbeVia.Ulti

Public Class frmThongkehangkhongban
    ''' <summary>
    ''' WithEvents is needed so that cls__errorRaise can handle the _errorRaise event.
    ''' </summary>
    Private WithEvents cls As New TorbeVia.BLL.B_ReportOfOrder
    Private Sub cls__errorRaise(ByVal messege As String) Handles cls._errorRaise
        ShowMsg(messege, "Thông báo")
    End Sub

#Region "Process form"
    Private Sub FrmReportOfTKKhachKoMuaHang_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control Then
            If e.KeyCode = Keys.L Then
                FormatLang()
            End If
        End If
    End Sub
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub
    Private Sub LoadLang()
        clsLang.FormatLang(m_Lang, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub
    Private Sub FormatLang()
        Dim frmFm As New FrmFormatLangForm(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
        frmFm.Show()
    End Sub
    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        bntExport.Visible = QuyenExportExcel
        ' Format yields a string that is converted back to Date, which drops the time of day.
        Dim d As Date = Format(ngayserver(), "yyyy-MM-dd")
        dtTo.Value = d
        ' Moves to the first of the month; for example, day 17 gives AddDays(-16).
        dtFrom.Value = d.AddDays(1 - d.Day)
        If m_Lang <> 1 Then
            LoadLang()
        End If
        SetInfoTitle(Me, "")
        Me.Text = Me.UltraLabel1.Text
    End Sub


    Private fGrid As Boolean = False
    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        ' The flag makes the stored layout apply only once, so later rebinds in LoadList keep any
        ' user changes.
        If fGrid Then Return
        fGrid = True
        clsuf.FormatGridFromDB(Me.Name, sender, m_Lang)
    End Sub

    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown

        If e.Control AndAlso e.KeyCode = Keys.Z Then
            'Neu Ctr Z thi format Grid
            Dim dlg As New FrmFormatUltraGrid(Me.Name, sender, m_Lang)
            dlg.ShowDialog()
        ElseIf e.Control AndAlso e.KeyCode = Keys.E Then
            'Neu Ctr E thi Export Grid
            ExportExcel(sender, "")
        Else

        End If
    End Sub
    Private Sub bntExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntExport.Click
        ExportExcel(Grid, "")
    End Sub
#End Region

    Private Sub LoadList()
        Dim nNum As Integer = 0
        ' Text that is empty or not numeric leaves nNum at 0, so the range is the single day dtTo.
        ' A value of 30 starts the range 30 days earlier, replacing the month start set at load.
        If IsNumber(txtNum.Text) Then nNum = CType(txtNum.Text, Integer)
        dtFrom.Value = dtTo.Value.AddDays(-nNum)
        Grid.DataSource = cls.rptThongkeMathangkhongban(dtFrom.Value, dtTo.Value)
    End Sub
    Private Sub bntRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntRefresh.Click
        LoadList()
    End Sub

    Private Sub txtNum_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNum.KeyPress
        Dim KeyAscii As Integer = Asc(e.KeyChar)
        clsu.TextBox_KeyPress(KeyAscii, sender)
        ' When KeyAscii comes back as 0, the key is rejected and never reaches the box.
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtNum_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNum.TextChanged
        clsu.TextBox_Change("#,##0", sender)
    End Sub
End Class
