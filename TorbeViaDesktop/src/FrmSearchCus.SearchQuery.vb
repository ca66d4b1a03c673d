Imports TorbeVia.Ulti
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports Infragistics.Win.UltraWinGrid
Imports Microsoft.Office.Interop
Imports System.Data
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinChart


Partial Public Class frmSearchCus
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Errors raised by the business object b end up here and are shown as a critical message box;
    ''' nothing else is done with them.
    ''' </summary>
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub

    ''' <summary>
    ''' Shortcut keys work by calling PerformClick on the matching button, so each key runs the same
    ''' Click handler the button does.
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
        ' Alt+E runs the Excel export button.
        If e.Alt Then
            If e.KeyCode = Keys.E Then
                btnExcel.PerformClick()
            End If
        End If

        ' Ctrl+X opens the active row's document, Ctrl+L opens the language editor for this form
        ' and Ctrl+A selects every grid row.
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
    ''' ClearMemoryUses forces a garbage collection and waits for pending finalizers once the form
    ''' has closed.
    ''' </summary>
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub

    ''' <summary>
    ''' LoadCombo must run before LoadLang, because LoadLang renames the "-1" rows in the combos'
    ''' data tables and skips a combo whose DataSource is still Nothing. The grid starts with the
    ''' same unfiltered list that Search falls back to.
    ''' </summary>
    Private Sub frmDynamicSearch_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = m_sysColor
        Me.Text = UltraLabel1.Text

        LoadCombo()
        Grid.DataSource = b.getListQuerySearch(Nothing, Nothing, BObject.TypeSearch.Customer, s, True, False)

        Security()
        ' Language 1 is the Vietnamese text built into the form, so it needs no translation pass.
        If m_Lang <> 1 Then
            LoadLang(m_Lang)
        End If

        ' QuyenExportExcel comes from the user's right on export, so both Excel buttons are hidden
        ' when that right is missing.
        btnExcel.Visible = QuyenExportExcel
        T_Export.Visible = QuyenExportExcel

    End Sub

    ''' <summary>
    ''' Rights on function 72: A (add) goes into f_SecA and U (update) into f_SecE. Save is disabled
    ''' only when both are False.
    ''' </summary>
    Private Sub Security()
        Dim o As MFuncRight = getPermitFunc(m_UIDLogin, 72)
        f_SecA = o.A
        f_SecE = o.U
        If f_SecA = False And f_SecE = False Then
            btnSave.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Each combo shows a name but its Value is the row's s_ID. The "-1" value in cboCus and
    ''' cboTable means "all", as CreateSQL, Search and LoadLang expect.
    ''' </summary>
    Private Sub LoadCombo()
        cboCus.DisplayMember = "s_Name"
        cboCus.ValueMember = "s_ID"
        cboCus.DataSource = b.getList(True, True)

        cboTable.DisplayMember = "s_tblName"
        cboTable.ValueMember = "s_ID"
        cboTable.DataSource = b.getListTaskSearch(BObject.TypeSearch.Customer)

        cboCondition.DisplayMember = "s_Name"
        cboCondition.ValueMember = "s_ID"
        cboCondition.DataSource = b.getListCondition(s_SearchFile)

    End Sub

    ''' <summary>
    ''' Builds one condition from the current inputs and appends it to three parallel lists at the
    ''' same index: lstQuery gets the readable text, lstQuery2 the SQL fragment and lstTable the
    ''' view. Every fragment begins with its And/Or word, so Search can chain fragments by plain
    ''' concatenation. Example: with And, no customer, string column ColA, operator Like and the
    ''' text abc, the fragment is " And ColA Like N'%abc%'".
    ''' </summary>
    Private Sub CreateSQL()
        strSQL = ""
        Dim strAndOr As String = ""
        Dim strValue As String = ""
        Dim strValueu As String = ""
        Dim strChk As String = ""
        Dim sh As String = ""

        ' The same choice sets the SQL connector and the Vietnamese word used in the readable
        ' text.
        If radAnd.Checked Then
            strAndOr = " And "
            strChk = " Và "
        Else
            strAndOr = " Or "
            strChk = " Hoặc "
        End If

        '! Check Cus 
        sh = ""
        ' The "-1" entry adds no customer filter. Any other customer is added in front of the
        ' column condition with the same connector.
        If cboCus.Value <> "-1" Then
            sh = strAndOr & " s_Object_ID=N'" & cboCus.Value & "'"
        End If

        '! Check String
        If cboCol.SelectedRow.Cells("s_Type").Value.ToString.ToLower = "s".ToLower Then
            ' The operator's Tag holds the SQL operator itself. Like wraps the value in % on both
            ' sides, and single quotes are doubled so the N'...' literal stays closed. The value
            ' comes from cboVar2 only when it is visible and has a value, otherwise from the free
            ' text of cboVar2_Normal.
            If cboOperator.SelectedItem.Tag.ToString.ToLower = "Like".ToLower Then
                If Not (cboVar2.Value Is Nothing) AndAlso (cboVar2.Visible) Then
                    strValue = "N'%" & cboVar2.Value.ToString.Replace("'", "''") & "%'"
                Else
                    strValue = "N'%" & cboVar2_Normal.Text.ToString.Replace("'", "''") & "%'"
                End If
            Else

                If Not (cboVar2.Value Is Nothing) AndAlso (cboVar2.Visible) Then
                    strValue = "N'" & cboVar2.Value.ToString.Replace("'", "''") & "'"
                Else
                    strValue = "N'" & cboVar2_Normal.Text.ToString.Replace("'", "''") & "'"
                End If
            End If
            strSQL = strSQL & sh & strAndOr & cboCol.Value & " " & cboOperator.SelectedItem.Tag.ToString & " " & strValue

            ' The readable line names the customer combo's text even when the "all" row is chosen.
            strValueu = strChk & " Khách hàng là '" & cboCus.Text & "'" & strChk & cboCol.SelectedRow.Cells("ColName").Value & " " & cboOperator.SelectedItem.Tag.ToString & " " & strValue

        Else
            '! Check Date
            If cboCol.SelectedRow.Cells("s_Type").Value.ToString.ToLower = "t".ToLower Then
                ' Both bounds compare whole days, so the time of day is ignored and both ends are
                ' inclusive. Datediff(day,col,from)<=0 keeps rows on or after From, and
                ' Datediff(day,col,to)>=0 keeps rows on or before To.
                Dim s() As String = New String() {"Datediff(day," & cboCol.Value & ",'", Format(dtFrom.Value, "yyyy-MM-dd"), "')<=0 and Datediff(day," & cboCol.Value & ",'", Format(dtTo.Value, "yyyy-MM-dd"), "')>=0"}

                strValue = String.Concat(s)
                strSQL = strSQL & sh & strAndOr & strValue

                strValueu = strChk & " Khách hàng là '" & cboCus.Text & "'" & strChk & cboCol.SelectedRow.Cells("ColName").Value & " từ " & Format(dtFrom.Value, "dd-MM-yyyy") & " đến " & Format(dtTo.Value, "dd-MM-yyyy")

            Else
                '! Check Number
                If cboCol.SelectedRow.Cells("s_Type").Value.ToString.ToLower = "m".ToLower OrElse cboCol.SelectedRow.Cells("s_Type").Value.ToString.ToLower = "f".ToLower Then
                    Dim dMoney As Double
                    ' The amount is parsed with the current culture. If it does not parse, the
                    ' method returns before anything is added to the lists.
                    If Not Double.TryParse(txtMoney.Text, dMoney) Then
                        Exit Sub
                    End If
                    ' The amount is written with the invariant culture, so the SQL always uses a
                    ' point as the decimal separator. No spaces are put around the operator: ColB,
                    ' >= and 1234.5 give "ColB>=1234.5".
                    strValue = cboCol.Value & cboOperator.SelectedItem.Tag.ToString & dMoney.ToString(System.Globalization.CultureInfo.InvariantCulture)
                    strSQL = strSQL & sh & strAndOr & strValue

                    strValueu = strChk & " Khách hàng là '" & cboCus.Text & "'" & strChk & cboCol.SelectedRow.Cells("ColName").Value & cboOperator.SelectedItem.Tag.ToString & dMoney
                End If
            End If
        End If


        ' iTag has to equal the item count minus one before this point (LoadInfo resets it to -1).
        ' It is then incremented and used as the new index, so the three entries share the name
        ' "Key" & iTag.
        lstQuery.Items.Add(strValueu)
        lstQuery2.Items.Add(strSQL)
        iTag += 1
        lstQuery.Items(iTag).Name = "Key" & iTag
        lstQuery2.Items(iTag).Name = "Key" & iTag

        ' The document kind picks its search view. "All" or any other value stores the five views
        ' joined by "-", and Search's split on "-" turns that back into separate view names.
        If cboTable.Value.ToString.ToLower = "BG".ToLower Then
            lstTable.Items.Add("V_SearchQuote")
        ElseIf cboTable.Value.ToString.ToLower = "DH".ToLower Then
            lstTable.Items.Add("V_SearchPurchaseOrder")
        ElseIf cboTable.Value.ToString.ToLower = "XH".ToLower Then
            lstTable.Items.Add("V_SearchOrder")
        ElseIf cboTable.Value.ToString.ToLower = "TH".ToLower Then
            lstTable.Items.Add("V_SearchImportReturn")
        ElseIf cboTable.Value.ToString.ToLower = "TT".ToLower Then
            lstTable.Items.Add("V_SearchIncome")
        Else
            lstTable.Items.Add("V_SearchQuote-V_SearchPurchaseOrder-V_SearchOrder-V_SearchImportReturn-V_SearchIncome")
            lstTable.Items(iTag).Name = "Key" & iTag
            ' The early exit skips the final naming line, so the item is named here instead.
            Exit Sub
        End If
        lstTable.Items(iTag).Name = "Key" & iTag
    End Sub

    ''' <summary>
    ''' True shows the date range and the free-text box, while False shows the amount box and the
    ''' value combo. Because CreateSQL only reads cboVar2 when it is visible, this switch decides
    ''' which input a string condition uses.
    ''' </summary>
    Private Sub IsHideDate(ByVal hide As Boolean)
        lblFrom.Visible = hide
        lblTo.Visible = hide
        dtFrom.Visible = hide
        dtTo.Visible = hide
        cboVar2_Normal.Visible = hide

        txtMoney.Visible = Not hide
        Label3.Visible = Not hide
        cboVar2.Visible = Not hide

    End Sub

    ''' <summary>
    ''' The SQL and display texts are joined with "/" after each item, but only when there are two
    ''' or more. Fragments A and B become "A/B/", which splits into {A, B, ""}. A single fragment
    ''' stays "A" with no separator.
    ''' </summary>
    Private Sub Search()
        strSQL = ""

        Dim u As ListViewItem
        For Each u In lstQuery2.Items
            strSQL = strSQL & u.Text.ToString
            If lstQuery2.Items.Count > 1 Then
                strSQL = strSQL & "/"
            End If
        Next
        Dim sv As String = ""
        For Each u In lstQuery.Items
            sv = sv & u.Text.ToString
            If lstQuery.Items.Count > 1 Then
                sv = sv & "/"
            End If
        Next

        '! Task join
        Dim p() As String = Nothing
        Dim pSql() As String = Nothing

        Dim strTbl As String = ""
        ' A view is skipped only when its name plus "-" equals everything collected so far. Two
        ' entries V1 and V1 give "V1-", which splits into {"V1", ""}.
        For Each u In lstTable.Items
            If u.Text.ToLower & "-".ToLower <> strTbl.ToLower Then
                strTbl = strTbl & u.Text.ToString
                If lstTable.Items.Count > 1 Then
                    strTbl = strTbl & "-"
                End If
            End If
        Next
        p = strTbl.Split("-")
        pSql = strSQL.Split("/")

        Dim c As Boolean = False
        ' c is True when "all" kinds are chosen and is passed as the last argument of the query.
        If cboTable.Value = "-1" Then
            c = True
        End If

        ' sCode, sDisplay and sTable are updated only after a successful query. They are the same
        ' three strings, with the same separators, that LoadInfo reads back from a saved
        ' condition.
        Try
            tb = Nothing
            tb = b.getListQuerySearch(pSql, p, BObject.TypeSearch.Customer, s, False, c)
            If tb IsNot Nothing Then
                Grid.DataSource = tb
                clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)

                If tb.Rows.Count = 0 Then
                    ShowMsgInfoMultiLang("Không tìm thấy kết quả nào thỏa điều kiện!", 940)
                End If

                sCode = strSQL
                sDisplay = sv
                sTable = strTbl

            Else
                ' A Nothing result reloads the unfiltered default list.
                Grid.DataSource = b.getListQuerySearch(Nothing, Nothing, BObject.TypeSearch.Customer, s, True, False)
                clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
            End If


        Catch ex As Exception
            ' Any exception is shown as a message and leaves the grid's previous content
            ' unchanged.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the three lists from the selected saved condition, splitting sCode and sDisplay on
    ''' "/" and sTable on "-". Loading stops at the first empty part, which is where the trailing
    ''' separator left by Search ends. iTag ends on the last loaded index, so CreateSQL keeps
    ''' numbering from there.
    ''' </summary>
    Private Sub LoadInfo()
        UltraTabControl1.Tabs(0).Selected = True
        lstQuery.Items.Clear()
        lstQuery2.Items.Clear()
        lstTable.Items.Clear()
        iTag = -1

        sID = cboCondition.Value
        sCode = IsNull(cboCondition.SelectedRow.Cells("sCode").Value, "")
        sDisplay = IsNull(cboCondition.SelectedRow.Cells("sDisplay").Value, "")
        sTable = IsNull(cboCondition.SelectedRow.Cells("sTable").Value, "")

        Dim s() As String = sCode.Split("/")
        Dim s2() As String = sDisplay.Split("/")
        Dim s3() As String = sTable.Split("-")

        If s.Length > 0 AndAlso s2.Length > 0 AndAlso s3.Length > 0 Then
            For i = 0 To s.Length - 1
                If s(i) = "" OrElse s2(i) = "" OrElse s3(i) = "" Then
                    Exit Sub
                End If
                lstQuery2.Items.Add(s(i))
                lstQuery2.Items(i).Name = "Key" & i
                lstQuery.Items.Add(s2(i))
                lstQuery.Items(i).Name = "Key" & i
                lstTable.Items.Add(s3(i))
                lstTable.Items(i).Name = "Key" & i
                iTag = i
            Next
        End If
    End Sub

    ''' <summary>
    ''' The language editor opens modeless for this form and its context menu ctMenu.
    ''' </summary>
    Private Sub FormatLang()
        Dim frmLang As New FrmFormatLangForm(New System.Windows.Forms.ContextMenuStrip() {ctMenu}, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
        frmLang.Show()
    End Sub

    ''' <summary>
    ''' After translating the form and ctMenu, the "all" rows (s_ID "-1") of the customer and
    ''' document-kind combos are renamed with language entry 661.
    ''' </summary>
    Private Sub LoadLang(ByVal lang As Integer)
        clsLang.FormatLang(lang, New System.Windows.Forms.ContextMenuStrip() {ctMenu}, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)

        If Not cboCus.DataSource Is Nothing Then
            Dim tb As DataTable = DirectCast(cboCus.DataSource, DataTable)
            Dim dr() As DataRow = tb.Select("s_ID='-1'")
            If dr.Length > 0 Then
                dr(0)("s_Name") = clsLang.getLang(m_Lang, 661)
            End If
        End If


        If Not cboTable.DataSource Is Nothing Then
            Dim tb As DataTable = DirectCast(cboTable.DataSource, DataTable)
            Dim dr() As DataRow = tb.Select("s_ID='-1'")
            If dr.Length > 0 Then
                dr(0)("s_tblName") = clsLang.getLang(m_Lang, 661)
            End If
        End If

    End Sub

End Class
