' Shows a top-selling-products report for a date range. On load, the range is set from the server
' date: the first of the current month through today. Refresh sends the dates, a top count from
' txtTop and the RQty choice to the business object, then binds the returned data to the grid. The
' grid layout is formatted from stored settings only once, and a ViewIMG column becomes a button
' that opens the product photo form. Ctrl shortcuts open the language, grid-format and
' Excel-export tools, and errors raised by the business object appear as message boxes.
Imports Infragistics.Win

Public Class frmReportSaleProduct
    ''' <summary>
    ''' WithEvents lets this object's _errorRaise event reach cls__errorRaise.
    ''' </summary>
    Private WithEvents cls As New BLL.B_ReportOfOrder

    Private Sub cls__errorRaise(ByVal messege As String) Handles cls._errorRaise
        ShowMsg(messege, "Thông báo")
    End Sub

#Region "Load Form"
    Private Sub frmReportSaleProduct_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control Then
            ' Ctrl+L opens the language formatting form for this form.
            If e.KeyCode = Keys.L Then FormatLang()
        End If
    End Sub
    'Ham load ngon ngu
    Private Sub LoadLang()
        clsLang.FormatLang(m_Lang, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub
    'Ham FormatLang
    Private Sub FormatLang()
        Dim _frm As FrmFormatLangForm
        _frm = New FrmFormatLangForm(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
        _frm.Show()
    End Sub

#End Region
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub

#Region "Khai bao bien"

    Private fGrid As Boolean = False
    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.bntExport.Visible = QuyenExportExcel
        ' Formatting the server date as yyyy-MM-dd and converting it back drops the time part, so
        ' both pickers get a midnight value.
        Dim _today As Date = CDate(Format(ngayserver(), "yyyy-MM-dd"))
        Me.dtTo.Value = _today
        ' AddDays(1 - Day) moves back to the first of the month: on the 17th it adds -16 and lands
        ' on the 1st.
        Me.dtFrom.Value = _today.AddDays(1 - _today.Day)
        ' Translated captions are loaded only when m_Lang is not 1.
        If m_Lang <> 1 Then LoadLang()
        SetInfoTitle(Me, "")
        Me.Text = Me.UltraLabel1.Text
    End Sub

#End Region

#Region "Khai bao grid"

    Private Sub Grid_ClickCellButton(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grid.ClickCellButton
        Dim ActiveRow As Infragistics.Win.UltraWinGrid.UltraGridRow = Me.Grid.ActiveRow
        ' A click with no active row, or with an active row whose Index is -1, does nothing.
        If ActiveRow Is Nothing OrElse ActiveRow.Index = -1 Then Exit Sub
        Dim check, ColumnName, sResult As String
        Dim _frmPhoto As frmProductPhoto
        ColumnName = e.Cell.Column.Key
        ' The Pro_sID column is read before ViewIMG is checked, so this row must always have that
        ' cell.
        check = ActiveRow.Cells("Pro_sID").Value.ToString
        If ActiveRow.Cells.Exists("ViewIMG") Then
            sResult = ActiveRow.Cells("ViewIMG").Value.ToString
            Select Case ColumnName
                Case "ViewIMG"
                    ' An empty ViewIMG value means there is no photo, so no form is opened.
                    If sResult = "" Then Exit Sub
                    _frmPhoto = New frmProductPhoto
                    _frmPhoto.ShowForm(check)
            End Select
        End If

    End Sub

    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        ' The fGrid flag lets formatting and button styling run only on the first layout
        ' initialization in the form's lifetime.
        If fGrid = True Then Exit Sub
        fGrid = True
        clsuf.FormatGridFromDB(Me.Name, CType(sender, UltraWinGrid.UltraGrid), m_Lang)
        If e.Layout.Bands(0).Columns.Exists("ViewIMG") Then
            e.Layout.Bands(0).Columns("ViewIMG").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
            e.Layout.Bands(0).Columns("ViewIMG").ButtonDisplayStyle = UltraWinGrid.ButtonDisplayStyle.Always
        End If
    End Sub

    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        ' Ctrl+Z opens the grid format dialog, and Ctrl+E exports the grid to Excel.
        If e.Control AndAlso e.KeyCode = Keys.Z Then
            Dim fFormA As New Ulti.FrmFormatUltraGrid(Me.Name, CType(sender, UltraWinGrid.UltraGrid), m_Lang)
            fFormA.ShowDialog()
        ElseIf e.Control AndAlso e.KeyCode = Keys.E Then
            ExportExcel(CType(sender, UltraWinGrid.UltraGrid), "")
        Else : Exit Sub
        End If
    End Sub
    Private Sub bntExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntExport.Click
        ExportExcel(Grid, "")
    End Sub

#End Region 'Khai bao grid

#Region "Load du lieu"

#Region "Cac ham su dung"

    Private Sub LoadList()
        Dim top As Integer = 0
        ' Text that is not numeric, such as an empty box, leaves top at 0.
        If IsNumeric(txtTop.Text) Then top = CInt(txtTop.Text)
        Grid.DataSource = cls.rptThongkeTopHanghoa(dtFrom.Value, dtTo.Value, top, RQty.Checked)
    End Sub

#End Region 'Cac ham su dung

#Region "Cac su kien"
    Private Sub bntRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntRefresh.Click
        LoadList()
    End Sub

    Private Sub txtTop_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTop.KeyPress
        Dim ikey As Integer = Asc(e.KeyChar)
        clsu.TextBox_KeyPress(ikey, CType(sender, TextBox))
        ' When clsu reports ikey as 0, setting Handled stops the typed character.
        If ikey = 0 Then e.Handled = True
    End Sub

    Private Sub txtTop_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTop.TextChanged
        ' Each change reformats the text with the "#,##0" thousands pattern.
        clsu.TextBox_Change("#,##0", CType(sender, TextBox))
    End Sub
#End Region


#End Region

End Class
