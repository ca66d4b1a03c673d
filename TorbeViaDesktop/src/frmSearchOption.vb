Imports Microsoft.Office.Interop
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.Ulti
Imports TorbeVia.bll
Imports TorbeVia.Model
Imports Infragistics.Win
Public Class frmSearchOption

    Dim WithEvents b As New BObject
    ''' <summary>
    ''' Shows the message text carried by the _errorRaise event in a critical message box; nothing
    ''' else is done with the error here.
    ''' </summary>
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub

    ''' <summary>
    ''' Add and update rights copied in by Security during load; when both stay False the save
    ''' button is disabled, while searching stays available.
    ''' </summary>
    Private f_SecA As Boolean = False
    Private f_SecE As Boolean = False

    ''' <summary>
    ''' Key passed to getListCondition and SaveCondition, so the combo lists and stores only the
    ''' conditions filed under this key.
    ''' </summary>
    Private Const s_SearchFile As String = "SearchOption"
    Private strSQL As String = ""
    Private tbName As String
    Private colName As String
    Private iTag As Integer = -1
    ''' <summary>
    ''' Last table returned by a query run; Search and btnResearch_Click replace it before binding
    ''' it to Grid.
    ''' </summary>
    Private tb As DataTable = Nothing
#Region "Form Event"
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call ClearMemoryUses()
    End Sub
    ''' <summary>
    ''' Shortcuts go through PerformClick, so each key takes the same path as clicking its button:
    ''' F3 search, F2 save, F4 rerun the saved condition, Delete delete it, F5 refresh, F7 old
    ''' result, Alt+E export, Ctrl+L language editor, Escape close.
    ''' </summary>
    Private Sub frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F3 Then btnSearch.PerformClick() 'Tìm
        If e.KeyCode = Keys.F2 Then btnSave.PerformClick()
        If e.KeyCode = Keys.F4 Then btnResearch.PerformClick() 'Tìm lại
        If e.KeyCode = Keys.Delete Then btnDel.PerformClick()
        If e.KeyCode = Keys.F5 Then btnRefresh.PerformClick()
        If e.KeyCode = Keys.F7 Then btnOldResult.PerformClick()
        If e.Alt = True Then
            If e.KeyCode = Keys.E Then btnExcel.PerformClick()
        End If
        If e.Control = True Then
            If e.KeyCode = Keys.L Then Call FormatLang()
        End If
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
    Private Sub frmDynamicSearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = m_sysColor
        ' The caption is set to Formtitle and then overwritten by UltraLabel1.Text, so the label's
        ' text is the caption that stays.
        Me.Text = Formtitle
        Me.Icon = My.Resources.TorbeVia_logo
        Me.Text = UltraLabel1.Text
        ' The combo is filled before Security and the language pass run, so both act on a
        ' populated form.
        Call LoadCombo()
        Call Security()
        ' Only languages other than 1 trigger a translation pass; with 1 the designer text is
        ' kept.
        If m_Lang <> 1 Then
            Call LoadLang(m_Lang)
        End If
        ' Excel export is hidden in both the context menu and the button unless QuyenExportExcel
        ' is set.
        Me.T_Export.Visible = QuyenExportExcel
        Me.btnExcel.Visible = QuyenExportExcel
    End Sub
    Private Sub Security()
        ' m.A and m.U are copied into f_SecA and f_SecE; saving stays possible when either is
        ' True.
        Dim m As MFuncRight = getPermitFunc(m_UIDLogin, 73)
        Me.f_SecA = m.A
        Me.f_SecE = m.U
        If Me.f_SecA = False And Me.f_SecE = False Then
            Me.btnSave.Enabled = False
        End If
    End Sub
    Private Sub LoadCombo()
        'Tải dữ liệu comboxBox Condition
        cboCondition.DisplayMember = "s_Name"
        ' The combo returns s_ID as its Value; other row columns such as s_Content and s_Name are
        ' read later through SelectedRow.
        cboCondition.ValueMember = "s_ID"
        cboCondition.DataSource = b.getListCondition(s_SearchFile)
    End Sub
    Private Sub FormatLang()
        ' Opens the language editor modelessly on ctMenu and this form, the same targets that
        ' LoadLang translates.
        Dim frm As New FrmFormatLangForm(New ContextMenuStrip() {ctMenu}, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
        frm.Show()
    End Sub
    Private Sub LoadLang(ByVal lang As Integer)
        clsLang.FormatLang(lang, New ContextMenuStrip() {ctMenu}, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub

#End Region
#Region "Tra cứu chung"
    ''' <summary>
    ''' Returns True only when the query box is not blank and, if the text contains a data-changing
    ''' keyword, the system login flag is set; every other path leaves the function with its default
    ''' False.
    ''' </summary>
    Private Function CheckOK() As Boolean
        ' Kiểm tra có nội dung không
        If txtQuery.Text.Trim = "" Then
            txtQuery.Focus()
            ShowMsgMultiLang("Không có nội dung !", 1009)
            Exit Function
        End If
        ' Kiem tra cau query có lệnh thay đổi dữ liệu giồng detele/update/insert khong?
        ' Nếu có thì phải nhập mk login vào
        If checkQueryChangeData(txtQuery.Text) Then
            If Not m_LoginSystem Then
                Using frm As New FrmPWDSystem
                    frm.ShowDialog()
                End Using
            End If
            If Not m_LoginSystem Then
                Exit Function
            End If
        End If
        CheckOK = True
    End Function
    ''' <summary>
    ''' Case-insensitive substring search for thirteen keywords; a match anywhere counts, even
    ''' inside another word, e.g. "select updated_on from t" returns True because it contains
    ''' "update".
    ''' </summary>
    Private Function checkQueryChangeData(ByVal s As String) As Boolean
        Dim iFind As Integer
        iFind = InStr(s.ToLower, "delete", CompareMethod.Text)
        If iFind <> 0 Then Return True
        iFind = InStr(s.ToLower, "insert", CompareMethod.Text)
        If iFind <> 0 Then Return True
        iFind = InStr(s.ToLower, "update", CompareMethod.Text)
        If iFind <> 0 Then Return True
        iFind = InStr(s.ToLower, "exec", CompareMethod.Text)
        If iFind <> 0 Then Return True
        iFind = InStr(s.ToLower, "merge", CompareMethod.Text)
        If iFind <> 0 Then Return True
        iFind = InStr(s.ToLower, "drop", CompareMethod.Text)
        If iFind <> 0 Then Return True
        iFind = InStr(s.ToLower, "truncate", CompareMethod.Text)
        If iFind <> 0 Then Return True
        iFind = InStr(s.ToLower, "alter", CompareMethod.Text)
        If iFind <> 0 Then Return True
        iFind = InStr(s.ToLower, "create", CompareMethod.Text)
        If iFind <> 0 Then Return True
        iFind = InStr(s.ToLower, "into", CompareMethod.Text)
        If iFind <> 0 Then Return True
        iFind = InStr(s.ToLower, "grant", CompareMethod.Text)
        If iFind <> 0 Then Return True
        iFind = InStr(s.ToLower, "revoke", CompareMethod.Text)
        If iFind <> 0 Then Return True
        iFind = InStr(s.ToLower, "deny", CompareMethod.Text)
        If iFind <> 0 Then Return True
        Return False
    End Function

    Private Function SaveCondition() As Boolean 'Lựu điều kiện
        If CheckOK() = False Then
            SaveCondition = False
            Exit Function
        End If

        Dim strName As String = ""
        strName = InputBox(TextMultiLang(m_Lang, "Nhập vào ô này tên điều kiện:", 1155), Formtitle)

        'Neu ton tai thi nhap lai
        Do While b.IsExistCondition(strName) = True
            Call ShowMsgMultiLang("Tên này đã tồn tại.Vui lòng nhập tên khác.", 1157)
            strName = InputBox(TextMultiLang(m_Lang, "Nhập vào ô này tên điều kiện:", 1155), Formtitle)
        Loop

        ' An empty name, which is what InputBox returns on Cancel, ends the save with the default
        ' False and nothing stored.
        If strName = "" Then Exit Function

        ' txtsID holds the ID copied in by UltraButton1_Click when a saved condition was loaded
        ' for editing and is blank otherwise; the same variable is then used as the key for the
        ' grid data and layout.
        Dim id As String = Me.txtsID.Text

        'id: Trả lại giá trị. Tên name cần lưu giá trị
        If b.SaveCondition(id, strName, "", s_SearchFile, txtQuery.Text, "", "", "") = False Then
            Call ShowMsgMultiLang("Quá trình lưu dữ liệu bị lỗi.Vui lòng kiểm tra và thực hiện lại.", 1159)
            SaveCondition = False
            Exit Function
        End If
        ' Save to field value
        If Not (Grid.DataSource Is Nothing) Then
            SaveDataGrid(Grid, id, strName)
            'Gán tên bảng đúng bằng tên trong CSDL để load
            id = id.Replace("-", String.Empty)
            Grid.Name = id
            clsuf.SaveInfoFormatUltraGrid(Me.Name, Grid, False)
        End If

        ShowMsgInfoMultiLang("Lưu thành công!", 951)

        'load lại combo
        cboCondition.DataSource = b.getListCondition(s_SearchFile)

        'Set text câu truy vấn lên textbox
        If Me.txtsID.Text <> "" Then
            Me.cboCondition.Value = Me.txtsID.Text

            Me.txtsID.Text = ""
            Me.txtQuery.Text = ""
            Me.UltraTabControl1.Tabs(1).Selected = True
        End If

        Return True
    End Function

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Call Search()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Call SaveCondition()
    End Sub

    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        Call ExportExcel(Grid, "")
    End Sub

    ''' <summary>
    ''' Runs the trimmed text from the query box under the same keyword and login guard as CheckOK;
    ''' Grid.Name is not changed here, so the layout lookup in Grid_InitializeLayout uses whatever
    ''' name the last save or reload set.
    ''' </summary>
    Private Sub Search()
        ' Kiểm tra nội dung câu có lệnh update/delete/insert không?
        ' Hàm kiểm tra, nếu có khác ''
        If checkQueryChangeData(txtQuery.Text) Then
            If Not m_LoginSystem Then
                Using frm As New FrmPWDSystem
                    frm.ShowDialog()
                End Using
            End If
            If Not m_LoginSystem Then
                Exit Sub
            End If
        End If

        Dim query As String = txtQuery.Text.Trim
        If query <> "" Then
            tb = b.ExcecCondition(query)
            Grid.DataSource = tb
        Else
            ShowMsgMultiLang("Không có nội dung !", 1009)
        End If
    End Sub

    ''' <summary>
    ''' Refresh reruns the text in the query box, not the condition selected in the combo.
    ''' </summary>
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        Call Search()
    End Sub

    ''' <summary>
    ''' Reruns the stored s_Content of the selected condition rather than the query box text;
    ''' nothing happens when no condition is selected.
    ''' </summary>
    Private Sub btnResearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResearch.Click
        If cboCondition.Value Is Nothing Then
        Else
            Dim strID As String = (cboCondition.Value)
            Dim strv As String = (cboCondition.SelectedRow.Cells("s_Content").Value)
            If checkQueryChangeData(strv) Then
                If Not m_LoginSystem Then
                    Using frm As New FrmPWDSystem
                        frm.ShowDialog()
                    End Using
                End If
                If Not m_LoginSystem Then
                    Exit Sub
                End If
            End If
            'Gán tên bảng đúng bằng tên trong CSDL để load
            strID = strID.Replace("-", String.Empty)
            Grid.Name = strID
            tb = Nothing
            tb = b.ExcecCondition(strv)
            Grid.DataSource = tb

            'Formart grid
            If Not (Grid.DataSource Is Nothing) Then
                clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Binds whatever LoadDataInfoSearch returns for the selected condition's ID; no query is run,
    ''' no login check is made, and Grid.Name is left unchanged.
    ''' </summary>
    Private Sub btnOldResult_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOldResult.Click
        If cboCondition.Value Is Nothing Then
        Else
            Dim vtable As DataTable
            vtable = LoadDataInfoSearch(CStr(cboCondition.Value))
            Grid.DataSource = vtable
        End If
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        If cboCondition.Value Is Nothing Then
            Exit Sub
        Else
            If b.DelCondition(CStr(cboCondition.Value)) = False Then
                ShowMsgMultiLang("Quá trình xóa có lỗi xảy ra.Xin vui lòng kiểm tra và  thực hiện lại.", 952)
            Else
                ' The name in the message is read from the row that is still selected, before the
                ' combo is reloaded.
                ShowMsgMultiLang("Đã xóa câu truy vấn: '" & (cboCondition.SelectedRow.Cells("s_Name").Value).ToString & "'.", 1477)
                cboCondition.DataSource = b.getListCondition(s_SearchFile)
            End If
        End If
    End Sub

    Private Sub cboCondition_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboCondition.InitializeLayout
        ' Every column is hidden and then s_Name is shown, so the dropdown lists only names; the
        ' bound table must have an s_Name column.
        If cboCondition.DataSource Is Nothing Then Exit Sub

        Dim i As Integer
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
    End Sub
    ''' <summary>
    ''' Runs on each new binding: sets the alternate row colour and the default filter operator to
    ''' Equals, then applies the stored layout keyed by the form name and Grid.Name.
    ''' </summary>
    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        Grid.DisplayLayout.Override.FilterOperatorDefaultValue = FilterOperatorDefaultValue.Equals
        clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
    End Sub
#End Region
#Region "Grid"
    ''' <summary>
    ''' The context-menu refresh also reruns the query box text.
    ''' </summary>
    Private Sub T_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Refresh.Click
        Call Search()
    End Sub
    Private Sub T_Layout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Layout.Click
        ' The layout editor opens only when a result is bound.
        If (Grid.DataSource Is Nothing) Then Exit Sub
        Dim frm As New FrmFormatUltraGrid(Me.Name, Grid, m_Lang)
        frm.ShowDialog()
    End Sub

    Private Sub T_Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Export.Click
        ExportExcel(Grid, "")
    End Sub

    Private Sub T_SelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_SelectAll.Click
        SelectAll(Grid)
    End Sub
#End Region

    ''' <summary>
    ''' Copies the selected condition's ID and query text into the edit tab and switches to the
    ''' first tab, so the next save passes this ID and, on success, reselects it.
    ''' </summary>
    Private Sub UltraButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton1.Click
        If cboCondition.Value Is Nothing Then Exit Sub
        Dim strID As String = CStr(cboCondition.Value)
        Me.txtsID.Text = strID
        Me.txtQuery.Text = (cboCondition.SelectedRow.Cells("s_Content").Value).ToString
        Me.UltraTabControl1.Tabs(0).Selected = True
    End Sub

    Private Sub lblAppearAddr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAppearAddr.Click
        ' The label text is the only toggle state, compared case-insensitively with "Ẩn menu";
        ' changing either literal breaks the toggle.
        If lblAppearAddr.Text.ToLower = "Ẩn menu".ToLower Then
            Me.Panel2.Visible = False
            lblAppearAddr.Text = "Hiện menu"
        Else
            Me.Panel2.Visible = True
            lblAppearAddr.Text = "Ẩn menu"
        End If
    End Sub
End Class
