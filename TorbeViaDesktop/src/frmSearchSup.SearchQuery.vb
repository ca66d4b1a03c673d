Imports TorbeVia.BLL
Partial Public Class frmSearchSup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every message raised through the _errorRaise event is shown here as a critical message box.
    ''' </summary>
    Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub
    ''' <summary>
    ''' Each shortcut calls PerformClick on its button or menu item, so the key runs the same
    ''' handler as a click. The checks are separate Ifs, and each key matches at most one of them.
    ''' Alt+E and Ctrl+X/L/A are tested only while their modifier is held.
    ''' </summary>
    Private Sub frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F3 Then
            btnSearch.PerformClick()
        End If
        If e.KeyCode = Keys.F2 Then
            btnSave.PerformClick()
        End If
        If e.KeyCode = Keys.F4 Then
            btnResearch.PerformClick()
        End If
        If e.KeyCode = Keys.Delete Then
            btnDel.PerformClick()
        End If
        If e.KeyCode = Keys.F5 Then
            btnRefresh.PerformClick()
        End If
        If e.KeyCode = Keys.F6 Then
            btnEdit.PerformClick()
        End If
        If e.KeyCode = Keys.F7 Then
            btnOldResult.PerformClick()
        End If
        If e.Alt Then
            If e.KeyCode = Keys.E Then
                btnExcel.PerformClick()
            End If
        End If
        If e.Control Then
            If e.KeyCode = Keys.X Then
                T_DetailInfo.PerformClick()
            End If
            If e.KeyCode = Keys.L Then
                FormatLang()
            End If
            If e.KeyCode = Keys.A Then
                T_SelectAll.PerformClick()
            End If
        End If
    End Sub
    ''' <summary>
    ''' The order is: combos first, then the grid bound to the starting list, then permissions, then
    ''' language. Export visibility is set last from QuyenExportExcel.
    ''' </summary>
    Private Sub frmDynamicSearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = m_sysColor
        Me.Text = UltraLabel1.Text
        LoadCombo()
        ' Passing Nothing for both the condition and table arrays, with the fifth argument True,
        ' gives the starting list. Search repeats this exact call to reset the grid.
        Grid.DataSource = b.getListQuerySearch(Nothing, Nothing, 1, s, True, False)
        clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
        Security()
        ' LoadLang runs only for a language other than 1. With 1, the designer captions and the
        ' data's names for the "-1" rows stay as they are.
        If m_Lang <> 1 Then
            LoadLang(m_Lang)
        End If

        Me.T_Export.Visible = QuyenExportExcel
        Me.btnExcel.Visible = QuyenExportExcel
    End Sub
#Region " Sub "
    ''' <summary>
    ''' The rights for function 75 are stored in f_SecA (A) and f_SecE (U). btnSave is only ever
    ''' disabled here, and only when both rights are missing.
    ''' </summary>
    Private Sub Security()
        Dim f As Model.MFuncRight = getPermitFunc(m_UIDLogin, 75)
        f_SecA = f.A
        f_SecE = f.U

        If f_SecA = False And f_SecE = False Then
            btnSave.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' In cboCus and cboTable, the row with s_ID "-1" means no restriction. CreateSQL skips the
    ''' supplier filter for it, Search treats it as all tables, and LoadLang renames it.
    ''' </summary>
    Private Sub LoadCombo()
        cboCus.DisplayMember = "s_Name"
        cboCus.ValueMember = "s_ID"
        cboCus.DataSource = b.getList(False, True)

        cboTable.DisplayMember = "s_tblName"
        cboTable.ValueMember = "s_ID"
        cboTable.DataSource = b.getListTaskSearch(1)

        cboCondition.DisplayMember = "s_Name"
        cboCondition.ValueMember = "s_ID"
        cboCondition.DataSource = b.getListCondition(s_SearchFile)
    End Sub
    ''' <summary>
    ''' Builds one condition from the current inputs and appends it to three parallel lists:
    ''' readable text in lstQuery, the SQL fragment in lstQuery2, and the view name(s) in lstTable.
    ''' strSQL is reset first, so it holds only this condition. iTag is incremented before the keys
    ''' are set, so "Key" &amp; iTag names the new item as long as iTag was one less than the item
    ''' count.
    ''' </summary>
    Private Sub CreateSQL()
        strSQL = ""
        Dim and_or As String = ""
        Dim and_or2 As String = ""
        Dim strquery As String = ""
        Dim var2 As String = ""
        ' Every fragment, including the first, starts with the connector. The display text uses
        ' the matching Vietnamese word.
        If radAnd.Checked Then
            and_or = " And "
            and_or2 = " Và "
        Else
            and_or = " Or "
            and_or2 = " Hoặc "
        End If
        Dim strCus As String = ""
        ' A "-1" supplier adds no s_Object_ID clause to the SQL. The display text still names the
        ' selected supplier, because it always includes cboCus.Text.
        If cboCus.Value <> "-1" Then
            strCus = and_or & " s_Object_ID=N'" & cboCus.Value & "'"
        End If
        ' The s_Type of the selected column chooses the form of the condition: "s" gives a quoted
        ' Unicode comparison, "t" a date range, and "m" or "f" a number. Any other type leaves
        ' strSQL and strquery empty, but empty items are still added to the lists below.
        If cboCol.SelectedRow.Cells("s_Type").Value.ToString.ToLower = "s".ToLower Then
            ' With Like, the value is wrapped in % on both sides, so it matches anywhere in the
            ' text. Single quotes are doubled, so O'Neil becomes N'%O''Neil%'. cboVar2 is used
            ' when it is visible and has a value; otherwise the free text in cboVar2_Normal is
            ' used.
            If cboOperator.SelectedItem.Tag.ToString.ToLower = "Like".ToLower Then
                If Not cboVar2.Value Is Nothing AndAlso cboVar2.Visible Then
                    var2 = "N'%" & cboVar2.Value.ToString.Replace("'", "''") & "%'"
                Else
                    var2 = "N'%" & cboVar2_Normal.Text.ToString.Replace("'", "''") & "%'"
                End If
            Else
                If Not cboVar2.Value Is Nothing AndAlso cboVar2.Visible Then
                    var2 = "N'" & cboVar2.Value.ToString.Replace("'", "''") & "'"
                Else
                    var2 = "N'" & cboVar2_Normal.Text.ToString.Replace("'", "''") & "'"
                End If
            End If
            strSQL += strCus & and_or & cboCol.Value & " " & cboOperator.SelectedItem.Tag.ToString & " " & var2
            strquery = and_or2 & " Nhà cung cấp là '" & cboCus.Text & "'" & and_or2 & cboCol.SelectedRow.Cells("ColName").Value & " " & cboOperator.SelectedItem.Tag.ToString & " " & var2
        ElseIf cboCol.SelectedRow.Cells("s_Type").Value.ToString.ToLower = "t".ToLower Then
            ' Datediff(day, col, from)<=0 keeps rows on or after dtFrom, and Datediff(day, col,
            ' to)>=0 keeps rows on or before dtTo. Only whole days are compared, so a row on the
            ' same day as dtTo gives 0 and passes.
            var2 = "Datediff(day," & cboCol.Value & ",'" & Format(dtFrom.Value, "yyyy-MM-dd") & "')<=0 and Datediff(day," & cboCol.Value & ",'" & Format(dtTo.Value, "yyyy-MM-dd") & "')>=0"
            strSQL += strCus & and_or & var2
            strquery = and_or2 & " Nhà cung cấp là '" & cboCus.Text & "'" & and_or2 & cboCol.SelectedRow.Cells("ColName").Value & " từ " & Format(dtFrom.Value, "dd-MM-yyyy") & " đến " & Format(dtTo.Value, "dd-MM-yyyy")
        ElseIf cboCol.SelectedRow.Cells("s_Type").Value.ToString.ToLower = "m".ToLower OrElse cboCol.SelectedRow.Cells("s_Type").Value.ToString.ToLower = "f".ToLower Then
            Dim dMoney As Double
            ' For a non-numeric amount, focus goes to the box and nothing is added to any list, so
            ' iTag is unchanged.
            If Not Double.TryParse(txtMoney.Text, dMoney) Then
                txtMoney.Focus()
                Exit Sub
            End If
            ' The invariant culture always writes "." as the decimal separator. For example,
            ' 1234,5 typed under a comma locale parses to 1234.5 and is written as col>=1234.5,
            ' with no spaces around the operator.
            var2 = cboCol.Value & cboOperator.SelectedItem.Tag.ToString & dMoney.ToString(System.Globalization.CultureInfo.InvariantCulture)
            strSQL += strCus & and_or & var2
            strquery = and_or2 & " Nhà cung cấp là '" & cboCus.Text & "'" & and_or2 & cboCol.SelectedRow.Cells("ColName").Value & cboOperator.SelectedItem.Tag.ToString & CDbl(txtMoney.Text)
        End If
        ' Item i of lstQuery, lstQuery2 and lstTable describes the same condition. Search and
        ' LoadInfo both depend on the three lists staying in step.
        lstQuery.Items.Add(strquery)
        lstQuery2.Items.Add(strSQL)
        iTag += 1
        lstQuery.Items.Item(iTag).Name = "Key" & CStr(iTag)
        lstQuery2.Items.Item(iTag).Name = "Key" & CStr(iTag)

        ' DM, NH, XTH and CT each map to one view, compared case-insensitively. Any other value,
        ' including "-1", adds all four view names joined by "-", and Search later splits them
        ' apart. Both paths set the lstTable key.
        If cboTable.Value.ToString.ToLower = "DM".ToLower Then
            lstTable.Items.Add("V_SearchPurchaseImport")
        ElseIf cboTable.Value.ToString.ToLower = "NH".ToLower Then
            lstTable.Items.Add("V_SearchImport")
        ElseIf cboTable.Value.ToString.ToLower = "XTH".ToLower Then
            lstTable.Items.Add("V_SearchOrderReturn")
        ElseIf cboTable.Value.ToString.ToLower = "CT".ToLower Then
            lstTable.Items.Add("V_SearchOutcome")
        Else
            lstTable.Items.Add("V_SearchPurchaseImport-V_SearchImport-V_SearchOrderReturn-V_SearchOutcome")
            lstTable.Items.Item(iTag).Name = "Key" & CStr(iTag)
            Exit Sub
        End If
        lstTable.Items.Item(iTag).Name = "Key" & CStr(iTag)
    End Sub
    ''' <summary>
    ''' True shows the date controls and the free-text box and hides the amount box and cboVar2.
    ''' False does the opposite.
    ''' </summary>
    Private Sub IsHideDate(ByVal hide As Boolean)
        lblFrom.Visible = hide : lblTo.Visible = hide
        dtFrom.Visible = hide : dtTo.Visible = hide
        cboVar2_Normal.Visible = hide
        txtMoney.Visible = Not hide : Label3.Visible = Not hide
        cboVar2.Visible = Not hide
    End Sub
    ''' <summary>
    ''' The items are joined with "/" and a separator follows every item when there is more than
    ''' one. So "A" and "B" become "A/B/", which Split turns into {"A","B",""}. A single item gives
    ''' just "A".
    ''' </summary>
    Private Sub Search()
        strSQL = ""
        For Each item As ListViewItem In lstQuery2.Items
            strSQL = strSQL + item.Text.ToString
            If lstQuery2.Items.Count > 1 Then
                strSQL = strSQL & "/"
            End If
        Next
        Dim QString As String = ""
        For Each item As ListViewItem In lstQuery.Items
            QString = QString + item.Text.ToString
            If lstQuery.Items.Count > 1 Then
                QString = QString & "/"
            End If
        Next

        Dim strArr As String() = Nothing
        Dim strArr2 As String() = Nothing

        Dim strTable As String = ""
        For Each item As ListViewItem In lstTable.Items
            ' An item is skipped only when the text gathered so far equals that item plus "-". For
            ' example, two conditions on V_SearchImport give "V_SearchImport-" after the first, so
            ' the second is skipped.
            If item.Text.ToLower & "-".ToLower <> strTable.ToLower Then
                strTable += item.Text.ToString
                If lstTable.Items.Count > 1 Then
                    strTable += "-"
                End If
            End If
        Next

        ' Splitting on "-" also breaks the four-view item into separate names.
        strArr = strTable.Split("-") : strArr2 = strSQL.Split("/")
        Dim isFullTable As Boolean = False
        ' isFullTable comes from the combo's current value, not from the tables stored in the
        ' lists.
        If cboTable.Value = "-1" Then
            isFullTable = True
        End If
        Try
            tb = Nothing
            ' On success, sCode, sDisplay and sTable keep the joined strings, in the same formats
            ' LoadInfo splits. This holds even when zero rows come back. A Nothing result resets
            ' the grid with language 1 and leaves the three strings unchanged.
            tb = b.getListQuerySearch(strArr2, strArr, 1, s, False, isFullTable)
            If Not tb Is Nothing Then
                Grid.DataSource = tb
                clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
                If tb.Rows.Count = 0 Then
                    ShowMsgInfoMultiLang("Không tìm thấy kết quả nào thỏa điều kiện!", 940)
                End If
                sCode = strSQL
                sDisplay = QString
                sTable = strTable
            Else
                Grid.DataSource = b.getListQuerySearch(Nothing, Nothing, 1, s, True, False)
                clsuf.FormatGridFromDB(Me.Name, Grid, 1)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the three lists from the condition saved in cboCondition. sCode and sDisplay are
    ''' split by "/" and sTable by "-". iTag ends at -1 when nothing is loaded, or at the last
    ''' loaded index otherwise, so the next CreateSQL continues the key numbering.
    ''' </summary>
    Private Sub LoadInfo()
        UltraTabControl1.Tabs(0).Selected = True
        lstQuery.Items.Clear()
        lstQuery2.Items.Clear()
        lstTable.Items.Clear()
        iTag = -1
        Me.sID = CStr(cboCondition.Value)
        sCode = CStr(IsNull(cboCondition.SelectedRow.Cells("sCode").Value, ""))
        sDisplay = CStr(IsNull(cboCondition.SelectedRow.Cells("sDisplay").Value, ""))
        sTable = CStr(IsNull(cboCondition.SelectedRow.Cells("sTable").Value, ""))
        Dim strArr2 As String() = sCode.Split("/")
        Dim strArr As String() = sDisplay.Split("/")
        Dim arrTable As String() = sTable.Split("-")
        If Not strArr2.Length > 0 OrElse Not strArr.Length > 0 OrElse Not arrTable.Length > 0 Then
            Exit Sub
        End If
        ' strArr and arrTable are read with the same index as strArr2, so each needs at least as
        ' many pieces. Loading stops at the first empty piece, so "A/B/" loads A and B.
        For i As Integer = 0 To strArr2.Length - 1
            If strArr2(i) = "" OrElse strArr(i) = "" OrElse arrTable(i) = "" Then
                Exit Sub
            End If
            lstQuery2.Items.Add(strArr2(i))
            lstQuery2.Items.Item(i).Name = "Key" & CStr(i)
            lstQuery.Items.Add(strArr(i))
            lstQuery.Items.Item(i).Name = "Key" & CStr(i)
            lstTable.Items.Add(arrTable(i))
            lstTable.Items.Item(i).Name = "Key" & CStr(i)
            iTag = i
        Next
    End Sub
    ''' <summary>
    ''' Opens the document of the active row in the form chosen by its sType, with saving disabled
    ''' and editing offered. It returns silently when there is no usable active row, or when sType
    ''' cannot be read.
    ''' </summary>
    Private Sub DetailInfo()
        If Not Grid.DataSource Is Nothing Then
            Dim r As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
            If r Is Nothing OrElse r.Index = -1 Then
                Exit Sub
            End If
            Dim result As String = ""
            Dim sType As String = ""
            Try
                ' A missing sType column, or a DBNull value that CStr cannot convert, throws here.
                ' The Catch then leaves the method.
                sType = CStr(r.Cells("sType").Value)
            Catch
                Exit Sub
            End Try
            If sType.ToLower = "DM".ToLower Then
                Dim frm As New FrmNewPurchaseImport
                frm.loadMode = FrmNewPurchaseImport.LoadModes.LoadEdit
                frm.tbManager.Tools("btnSaveClose").SharedProps.Visible = False
                frm.tbManager.Tools("btnSave").SharedProps.Enabled = False
                frm.tbManager.Tools("btnEdit").SharedProps.Visible = True
                frm.ShowDialog(False, r.Cells("s_ID").Value)

            ElseIf sType.ToLower = "NH".ToLower Then
                Dim frm As New FrmNewImports
                frm.LoadInfo(r.Cells("s_ID").Value, 0)
                frm.tbManager.Tools("btnSaveClose").SharedProps.Visible = False
                frm.tbManager.Tools("btnSave").SharedProps.Enabled = False
                frm.tbManager.Tools("btnEdit").SharedProps.Visible = True
                result = frm.ShowDialog(True)
            ElseIf sType.ToLower = "XTH".ToLower Then
                Dim frm As New frmNewOrderReturns
                frm.LoadInfo(r.Cells("s_ID").Value)
                frm.tbManager.Tools("btnSaveClose").SharedProps.Visible = False
                frm.tbManager.Tools("btnEdit").SharedProps.Visible = True
                frm.tbManager.Tools("btnSave").SharedProps.Enabled = False
                result = frm.ShowDialog(False)
            ElseIf sType.ToLower = "CT".ToLower Then
                Dim frm As New FrmNewOutcome
                frm.tbManager.Tools("btnSave").SharedProps.Enabled = False
                frm.tbManager.Tools("btnEdit").SharedProps.Visible = True
                result = frm.ShowForm(r.Cells("s_ID").Value, "", "")
            End If
            ' result is set only in the NH, XTH and CT branches, so only those can rerun Search to
            ' refresh the grid.
            If result <> "" Then
                Search()
            End If
        End If
    End Sub
    ''' <summary>
    ''' The lang parameter formats the menu and controls. The "-1" rows of both bound DataTables are
    ''' renamed in place with text 661 in m_Lang.
    ''' </summary>
    Private Sub LoadLang(ByVal lang As Integer)
        Dim arrctMenu(0) As ContextMenuStrip : arrctMenu(0) = ctMenu
        clsLang.FormatLang(lang, arrctMenu, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)

        If Not cboCus.DataSource Is Nothing Then
            Dim tb As DataTable = CType(cboCus.DataSource, DataTable)
            Dim r() As DataRow = tb.Select("s_ID='-1'")
            If r.Length > 0 Then
                r(0).Item("s_Name") = clsLang.getLang(m_Lang, 661)
            End If
        End If
        If Not cboTable.DataSource Is Nothing Then
            Dim tb As DataTable = CType(cboTable.DataSource, DataTable)
            Dim r() As DataRow = tb.Select("s_ID='-1'")
            If r.Length > 0 Then
                r(0).Item("s_tblName") = clsLang.getLang(m_Lang, 661)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Opens the editor for this form's texts without blocking the form (Show, not ShowDialog).
    ''' Ctrl+L reaches it.
    ''' </summary>
    Private Sub FormatLang()
        Dim arrctMenu(0) As ContextMenuStrip : arrctMenu(0) = ctMenu
        Dim frm As New FrmFormatLangForm(arrctMenu, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
        frm.Show()
    End Sub
#End Region
End Class
