' Shows the close-book settings as rows in a grid bound to a DataTable from BPublic, lets the user
' edit or bulk-set them, and writes every row back on save. Load binds the table, applies the
' user's rights for function 48, sets the auto-close checkbox, and relabels row names when the
' language is not 1. The context-menu items and Ctrl shortcuts change the Valid and toDate cells
' of all rows. The fAdd flag set by Security gates both saving and the auto-close toggle.
Imports System.Windows.Forms
Imports Infragistics.Win
Imports TorbeVia.BLL
Imports TorbeVia.Model

Public Class frmCloseBook

    ''' <summary>
    ''' Declared WithEvents so that errors raised by the business object appear as a critical
    ''' message box through b__errorRaise.
    ''' </summary>
    Private WithEvents b As BPublic = New BPublic

    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub


    ''' <summary>
    ''' Set from the A right in Security; while False, save is refused and checkbox changes are not
    ''' stored.
    ''' </summary>
    Private fAdd As Boolean = False


    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub
    ''' <summary>
    ''' Ctrl+A, Ctrl+D and Ctrl+R go through PerformClick so the toolbar handlers' own empty-grid
    ''' checks still apply; F2 saves with or without Ctrl.
    ''' </summary>
    Private Sub frmCloseBook_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.Control Then
            Select Case e.KeyCode
                Case Keys.L
                    FormatLang()
                Case Keys.A
                    T_SelectAll.PerformClick()
                Case Keys.D
                    T_SelectAll_Date.PerformClick()
                Case Keys.R
                    T_ResetAll.PerformClick()
            End Select
        End If
        If e.KeyCode = Keys.F2 Then btnSave.PerformClick()
    End Sub


    Private Sub frmCloseBook_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = m_sysColor
        Text = Formtitle
        Icon = My.Resources.TorbeVia_logo
        Dim lst As DataTable
        lst = b.getListCloseBook
        Grid.DataSource = lst
        ' Must run before chkAuto is assigned, because its CheckedChanged handler exits while fAdd
        ' is False. With rights and a True value, loading writes that same value back through
        ' UpdateAutoCloseBook.
        Security()
        ' Assigning Checked raises CheckedChanged when the loaded value is True, so loading the
        ' form also runs chkAuto_CheckedChanged.
        chkAuto.Checked = b.GetValidAutoCloseBook
        ' Language 1 keeps the names as loaded; any other language rewrites them.
        If m_Lang = 1 Then Exit Sub
        LoadLang(m_Lang)
    End Sub

    Private Sub Security()
        Dim r As MFuncRight = getPermitFunc(m_UIDLogin, 48)
        btnSave.Enabled = r.A
        fAdd = r.A
    End Sub
    ''' <summary>
    ''' Rows with ID 0 to 11 get their Name from the language table, and other IDs keep their loaded
    ''' Name. The text is written into the bound table itself, so a later save stores the translated
    ''' names.
    ''' </summary>
    Private Sub LoadLang(ByVal lang As Integer)
        clsLang.FormatLang(lang, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
        Dim dt As DataTable = Grid.DataSource
        ' getListCloseBook may leave the grid unbound, and in that case there is nothing to
        ' relabel.
        If dt Is Nothing Then Exit Sub
        Dim dr As DataRow
        For Each dr In dt.Rows
            Select Case dr("ID")
                Case 0 : dr("Name") = clsLang.getLang(m_Lang, 565)
                Case 1 : dr("Name") = clsLang.getLang(m_Lang, 536)
                Case 2 : dr("Name") = clsLang.getLang(m_Lang, 538)
                Case 3 : dr("Name") = clsLang.getLang(m_Lang, 449)
                Case 4 : dr("Name") = clsLang.getLang(m_Lang, 795)
                Case 5 : dr("Name") = clsLang.getLang(m_Lang, 532)
                Case 6 : dr("Name") = clsLang.getLang(m_Lang, 476)
                Case 7 : dr("Name") = clsLang.getLang(m_Lang, 342)
                Case 8 : dr("Name") = clsLang.getLang(m_Lang, 562)
                Case 9 : dr("Name") = clsLang.getLang(m_Lang, 393)
                Case 10 : dr("Name") = clsLang.getLang(m_Lang, 713)
                Case 11 : dr("Name") = clsLang.getLang(m_Lang, 323)
            End Select
        Next
    End Sub

    Private Sub FormatLang()
        Dim f As New FrmFormatLangForm(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
        f.Show()
    End Sub

    Private Sub Grid_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyUp
        If e.Control Then
            If e.KeyCode = Keys.Z Then
                Dim f As New Ulti.FrmFormatUltraGrid(Me.Name, Grid, m_Lang)
                f.ShowDialog()
            End If
        End If
    End Sub


    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        ' The layout event can fire before any data is bound; formatting is skipped then.
        If Grid.DataSource Is Nothing Then Exit Sub
        Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        clsuf.FormatGridFromDB(Name, Grid, m_Lang)

    End Sub

    Private Sub Grid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grid.MouseDown
        T_SelectAll.Enabled = True
        T_ResetAll.Enabled = True
        ' The bulk items are enabled only when the click lands on a real data row. A right-click
        ' on a data row activates and selects it before showing the menu. A right-click elsewhere
        ' still shows the menu, with those items disabled. A left-click never shows it.
        Dim aUIElement As Infragistics.Win.UIElement = Grid.DisplayLayout.UIElement.ElementFromPoint(New Point(e.X, e.Y))
        Dim aRow As Infragistics.Win.UltraWinGrid.UltraGridRow = CType(aUIElement.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridRow)), Infragistics.Win.UltraWinGrid.UltraGridRow)
        If (aRow Is Nothing) OrElse (Not aRow.IsDataRow) OrElse (aRow.Index = -1) Then
            T_SelectAll.Enabled = False
            T_ResetAll.Enabled = False
        Else
            If e.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub
            aRow.Activated = True
            aRow.Selected = True
        End If
        If e.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub
        ctMenu.Show(Grid, New Point(e.X, e.Y))
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Without the right, nothing is written.
        If fAdd = False Then ShowMsgMultiLang("Bạn không có quyền thay đổi thông tin !", 61) : Exit Sub
        Dim dt As DataTable
        'Get data
        dt = Grid.DataSource
        Dim dr As DataRow
        For Each dr In dt.Rows
            ' Null cells become "", False, 1900-1-1 and "" before the update. The first failed
            ' update stops the loop, so earlier rows stay saved and logged, and the form stays
            ' open.
            If b.UpdateCloseBook(dr("ID"), IsNull(dr("Name"), ""), IsNull(dr("valid"), False), IsNull(dr("toDate"), CDate("1900-1-1")), IsNull(dr("Note"), "")) = False Then Exit Sub
            ' One event is logged per updated row, stamped with the client's current date.
            UpdateEvent(m_UIDLogin, "Thực hiện khóa sổ ngày " & Format(Now(), "dd/MM/yyyy"), TypeEvents.CloseBookEvent, "", "")
        Next
        ShowMsgInfoMultiLang("Đã được cập nhật!", 10) : Me.Close()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Close()
    End Sub

    Private Sub T_SelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_SelectAll.Click
        If Grid.DataSource Is Nothing OrElse Grid.Rows.Count = 0 Then Exit Sub
        Dim rowUltra As UltraWinGrid.UltraGridRow
        For Each rowUltra In Grid.Rows
            rowUltra.Cells("Valid").Value = True
        Next
        ' Update moves the edited cell values into the bound table, and the refresh re-fires
        ' InitializeRow so each row's appearance reflects them.
        Grid.Update()
        Grid.Rows.Refresh(UltraWinGrid.RefreshRow.FireInitializeRow)
    End Sub
    Private Sub T_ResetAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_ResetAll.Click
        If Grid.DataSource Is Nothing OrElse Grid.Rows.Count = 0 Then Exit Sub
        Dim rowUltra As UltraWinGrid.UltraGridRow
        For Each rowUltra In Grid.Rows
            rowUltra.Cells("Valid").Value = False
        Next
        Grid.Update()
        Grid.Rows.Refresh(UltraWinGrid.RefreshRow.FireInitializeRow)
    End Sub

    Private Sub T_SelectAll_Date_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_SelectAll_Date.Click
        If Grid.DataSource Is Nothing OrElse Grid.Rows.Count = 0 Then Exit Sub
        ' The date is read once from the server and applied to every row.
        Dim ngay As Date = b.getServerDate
        Dim rowUltra As UltraWinGrid.UltraGridRow
        For Each rowUltra In Grid.Rows
            rowUltra.Cells("Valid").Value = True
            rowUltra.Cells("toDate").Value = ngay
        Next
        Grid.Update()
        Grid.Rows.Refresh(UltraWinGrid.RefreshRow.FireInitializeRow)
    End Sub

    Private Sub chkAuto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAuto.CheckedChanged
        ' Without rights the checkbox still toggles on screen but nothing is stored.
        If fAdd = False Then Exit Sub
        ' On failure only a message is shown, and the checkbox keeps the state the user gave it.
        If b.UpdateAutoCloseBook(False, chkAuto.Checked, ngayserver) = False Then ShowMsgInfoMultiLang("Quá trình lưu dữ liệu có lỗi. Kiểm tra và thực hiện lại !", 310) : Exit Sub

    End Sub

End Class
