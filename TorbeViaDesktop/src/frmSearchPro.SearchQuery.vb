Imports TorbeVia.BLL
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors

Partial Public Class frmSearchPro
    Inherits System.Windows.Forms.Form

#Region "Biến cục bộ"
    ''' <summary>
    ''' Key under which conditions are listed, saved and rebound through b. SaveCondition and every
    ''' getListCondition call use this same value, so changing it hides conditions saved under the
    ''' old key.
    ''' </summary>
    Private Const s_SearchFile As String = "SearchPro"


#End Region

#Region "Form"

    ''' <summary>
    ''' Errors raised by the business object b are shown here as critical message boxes.
    ''' </summary>
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub

    ''' <summary>
    ''' LoadCombo must run before LoadLang, because LoadLang relabels the "-1" rows of the bound
    ''' cboCus and cboTable tables. The grid first gets the unfiltered list, fetched with Nothing
    ''' for both filter arrays.
    ''' </summary>
    Private Sub frmSearchPro_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = m_sysColor
        Me.Text = UltraLabel1.Text
        LoadCombo()
        Grid.DataSource = b.getListQuerySearch(Nothing, Nothing, BObject.TypeSearch.Product, s, True)
        clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
        Security()

        If m_Lang <> 1 Then LoadLang(m_Lang)

        ' Both export entry points, the menu item and the button, follow the same permission flag.
        T_Export.Visible = QuyenExportExcel
        btnExcel.Visible = QuyenExportExcel
    End Sub

    Private Sub Security()
        ' Rights for function 74 of the logged-in user. A goes to f_SecA and U to f_SecE, and Save
        ' is disabled only when both are False.
        Dim _sec As TorbeVia.Model.MFuncRight = getPermitFunc(m_UIDLogin, 74)
        f_SecA = _sec.A
        f_SecE = _sec.U
        If f_SecA = False And f_SecE = False Then btnSave.Enabled = False
    End Sub

    Private Sub LoadCombo()
        cboCus.DisplayMember = "s_Name"
        cboCus.ValueMember = "s_ID"
        ' CreateSQL treats a cboCus value of "-1" as no filter on s_ID.
        cboCus.DataSource = DanhSachHangHoa("", OptionAddOrNew.SelectAll, "", False, False, "", False, False, False)

        cboTable.DisplayMember = "s_tblName"
        cboTable.ValueMember = "s_ID"
        cboTable.DataSource = b.getListTaskSearch(BObject.TypeSearch.Product)

        cboCondition.DisplayMember = "s_Name"
        cboCondition.ValueMember = "s_ID"
        cboCondition.DataSource = b.getListCondition(s_SearchFile)
    End Sub

    ''' <summary>
    ''' Builds one condition from the current selections. The SQL fragment goes to lstQuery2, the
    ''' readable text to lstQuery and a view name to lstTable, all under the Name "Key" &amp; iTag.
    ''' It reads SelectedRow and SelectedItem without checks, so CheckOK must pass first.
    ''' </summary>
    Private Sub CreateSQL()
        strSQL = ""
        Dim strItem = ""
        Dim sOperator As String
        Dim sVar2, s As String
        Dim sDK As String

        sOperator = ""
        sDK = ""
        s = ""
        sVar2 = ""

        ' sOperator joins fragments in the SQL, and s is the matching connector word for the
        ' display text.
        If radAnd.Checked = True Then
            sOperator = " And "
            s = " Và "
        Else
            sOperator = " Or "
            s = " Hoặc "
        End If

        'lấy đk load
        sDK = ""
        ' Quotes are doubled inside the literal, so a value O'K becomes N'O''K'.
        If cboCus.Value <> "-1" Then
            sDK = sOperator & " s_ID=N'" & Replace(CStr(cboCus.Value), "'", "''") & "'"
        End If
        'lay dk theo cot

        If cboCol.SelectedRow.Cells("s_Type").Value.ToString.ToLower = "s".ToLower Then ' control text
            ' Like wraps the value in % on both sides, so "abc" becomes N'%abc%'. The source is a
            ' visible cboVar2 with a value, else a visible txtMoney, else the text of
            ' cboVar2_Normal.
            If cboOperator.SelectedItem.Tag.ToString.ToLower = "Like".ToLower Then
                If cboVar2.Value Is Nothing = False AndAlso cboVar2.Visible = True Then
                    sVar2 = "N'%" + cboVar2.Value.ToString().Replace("'", "''") + "%'"
                ElseIf txtMoney.Visible = True Then
                    sVar2 = "N'%" + txtMoney.Text.Replace("'", "''") + "%'"
                Else
                    sVar2 = "N'%" + cboVar2_Normal.Text.ToString().Replace("'", "''") + "%'"
                End If
            Else
                If cboVar2.Value Is Nothing = False AndAlso cboVar2.Visible = True Then
                    sVar2 = "N'" + cboVar2.Value.ToString().Replace("'", "''") + "'"
                Else
                    ' Without a cboVar2 value, s_Specification, s_Quantification and s_Color read
                    ' txtMoney, and every other text column reads cboVar2_Normal.
                    If cboCol.SelectedRow.Cells("ColID").Value.ToString.ToLower = "s_Specification".ToLower OrElse _
                     cboCol.SelectedRow.Cells("ColID").Value.ToString.ToLower = "s_Quantification".ToLower OrElse _
                     cboCol.SelectedRow.Cells("ColID").Value.ToString.ToLower = "s_Color".ToLower Then
                        sVar2 = "N'" + txtMoney.Text.Replace("'", "''") + "'"
                    Else
                        sVar2 = "N'" + cboVar2_Normal.Text.ToString().Replace("'", "''") + "'"
                    End If
                End If
            End If
            ' The column is always preceded by sOperator, even for the first condition. With
            ' cboCus at "-1", column s_Name, "=" and x, the fragment is " And s_Name = N'x'".
            strSQL += sDK + sOperator & cboCol.Value & " " & cboOperator.SelectedItem.Tag.ToString & " " & sVar2
            strItem = s & " Tên hàng là '" & cboCus.Text & "'" & s & cboCol.SelectedRow.Cells("ColName").Value & " " & cboOperator.SelectedItem.Tag.ToString & " " & sVar2
        ElseIf cboCol.SelectedRow.Cells("s_Type").Value.ToString.ToLower = "t".ToLower Then 'control date
            ' Both ends are inclusive by whole days. Datediff(day,col,from)<=0 keeps dates on or
            ' after dtFrom, and Datediff(day,col,to)>=0 keeps dates on or before dtTo.
            sVar2 = "Datediff(day," & cboCol.Value & ",'" & Format(dtFrom.Value, "yyyy-MM-dd") & "')<=0 and Datediff(day," & cboCol.Value & ",'" & Format(dtTo.Value, "yyyy-MM-dd") & "')>=0"
            strSQL += sDK & sOperator & sVar2
            strItem = s & " Tên hàng là '" & cboCus.Text & "'" & s & cboCol.SelectedRow.Cells("ColName").Value & " từ " & Format(dtFrom.Value, "dd-MM-yyyy") & " đến " & Format(dtTo.Value, "dd-MM-yyyy")

        ElseIf cboCol.SelectedRow.Cells("s_Type").Value.ToString.ToLower = "m".ToLower OrElse _
        cboCol.SelectedRow.Cells("s_Type").Value.ToString.ToLower = "f".ToLower _
        Then 'control number
            Dim dMoney As Double
            ' Text that does not parse abandons the condition silently, and nothing is added to
            ' any list.
            If Not Double.TryParse(txtMoney.Text, dMoney) Then
                Exit Sub
            End If
            ' The invariant culture writes the number with a dot, so 1500.5 gives col>=1500.5
            ' whatever the user's locale.
            sVar2 = cboCol.Value & cboOperator.SelectedItem.Tag.ToString & dMoney.ToString(System.Globalization.CultureInfo.InvariantCulture)
            strSQL += sDK & sOperator & sVar2
            strItem = s & " Tên hàng là '" & cboCus.Text & "'" & s & cboCol.SelectedRow.Cells("ColName").Value & cboOperator.SelectedItem.Tag.ToString & dMoney
        End If

        ' iTag is raised before naming so it indexes the item just added. This holds only while
        ' iTag equals the item count minus one, which RemoveCondition and LoadInfo maintain.
        lstQuery.Items.Add(strItem)
        lstQuery2.Items.Add(strSQL)
        iTag += 1
        lstQuery.Items(iTag).Name = "Key" & iTag
        lstQuery2.Items(iTag).Name = "Key" & iTag
        ' Each listed transaction code maps to one search view. Any other code, such as "-1",
        ' stores all twelve view names joined by "-", which Search later splits on "-".
        If cboTable.Value.ToString.ToLower = "DH".ToLower Then
            lstTable.Items.Add("V_SearchPurchaseOrder")
        ElseIf cboTable.Value.ToString.ToLower = "XH".ToLower Then
            lstTable.Items.Add("V_SearchOrder")
        ElseIf cboTable.Value.ToString.ToLower = "TH".ToLower Then
            lstTable.Items.Add("V_SearchImportReturn")
        ElseIf cboTable.Value.ToString.ToLower = "TT".ToLower Then
            lstTable.Items.Add("V_SearchIncome")
        ElseIf cboTable.Value.ToString.ToLower = "DM".ToLower Then
            lstTable.Items.Add("V_SearchPurchaseImport")
        ElseIf cboTable.Value.ToString.ToLower = "NH".ToLower Then
            lstTable.Items.Add("V_SearchImport")
        ElseIf cboTable.Value.ToString.ToLower = "XTH".ToLower Then
            lstTable.Items.Add("V_SearchOrderReturn")
        ElseIf cboTable.Value.ToString.ToLower = "CT".ToLower Then
            lstTable.Items.Add("V_SearchOutcome")
        ElseIf cboTable.Value.ToString.ToLower = "NK".ToLower Then
            lstTable.Items.Add("V_SearchImportOther")
        ElseIf cboTable.Value.ToString.ToLower = "XK".ToLower Then
            lstTable.Items.Add("V_SearchOrderOther")
        ElseIf cboTable.Value.ToString.ToLower = "CK".ToLower Then
            lstTable.Items.Add("V_SearchTransfer")
        Else
            lstTable.Items.Add("V_SearchQuote" & "-" & _
            "V_SearchPurchaseOrder" & "-" & _
            "V_SearchOrder" & "-" & _
            "V_SearchImportReturn" & "-" & _
            "V_SearchIncome" & "-" & _
            "V_SearchPurchaseImport" & "-" & _
            "V_SearchImport" & "-" & _
            "V_SearchOrderReturn" & "-" & _
            "V_SearchOutcome" & "-" & _
            "V_SearchImportOther" & "-" & _
            "V_SearchOrderOther" & "-" & _
            "V_SearchTransfer")
            lstTable.Items(iTag).Name = "Key" & iTag
            Exit Sub
        End If
        lstTable.Items(iTag).Name = "Key" & iTag
    End Sub

    ''' <summary>
    ''' True shows the date range and cboVar2_Normal and hides txtMoney, Label3 and cboVar2. False
    ''' does the reverse.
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
    ''' With more than one item, every item gets a trailing separator. Two fragments A and B give
    ''' "A/B/", which splits into A, B and an empty string. A single item gets no separator.
    ''' </summary>
    Private Sub Search()
        strSQL = ""
        For Each lstItem As ListViewItem In lstQuery2.Items
            strSQL += lstItem.Text.ToString()
            If lstQuery2.Items.Count > 1 Then strSQL += "/"
        Next

        Dim strDisplay As String = ""
        For Each lstItem As ListViewItem In lstQuery.Items
            strDisplay += lstItem.Text.ToString()
            If lstQuery.Items.Count > 1 Then strDisplay += "/"
        Next

        Dim sSplitSQL() As String = Nothing
        Dim sSplit() As String = Nothing
        Dim sTable As String = ""
        For Each lstItemTmp As ListViewItem In lstTable.Items
            ' A name is skipped only when sTable currently holds exactly that name plus "-". Two
            ' V_SearchOrder items give "V_SearchOrder-", but Order, Income, Order keeps all three.
            If (lstItemTmp.Text.ToLower & "-".ToLower) <> sTable.ToLower Then
                sTable += lstItemTmp.Text.ToString()
                If lstTable.Items.Count > 1 Then sTable += "-"
            End If
        Next
        sSplit = sTable.Split("-")
        sSplitSQL = strSQL.Split("/")
        Dim isLoad As Boolean = False
        ' "-1" in cboTable is passed to the search as isLoad True.
        If cboTable.Value = "-1" Then isLoad = True
        Try
            tb = Nothing
            tb = b.getListQuerySearch(sSplitSQL, sSplit, BObject.TypeSearch.Product, s, , isLoad)
            If tb Is Nothing = False Then
                Grid.DataSource = tb
                clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
                ' An empty table still replaces the grid and updates sCode, sDisplay and sTable,
                ' and then the info message is shown.
                If tb.Rows.Count = 0 Then
                    ShowMsgInfoMultiLang("Không tìm thấy kết quả nào thỏa điều kiện!", mdlConst.Lang_MsgCode_UpdateUnSuccess)
                End If
                ' These three fields are what SaveCondition stores, so only a search that returned
                ' a table can be saved.
                sCode = Me.strSQL
                sDisplay = strDisplay
                Me.sTable = sTable
            Else
                ' When no table comes back, the grid falls back to the same unfiltered list shown
                ' on load, and the saved fields keep their previous values.
                Grid.DataSource = b.getListQuerySearch(Nothing, Nothing, BObject.TypeSearch.Product, s, True)
                clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the three lists from the chosen saved condition. sCode and sDisplay are split on
    ''' "/" and sTable on "-", and the items are named Key0, Key1 and so on in parallel.
    ''' </summary>
    Private Sub LoadInfo()
        UltraTabControl1.Tabs(0).Selected = True
        lstQuery.Items.Clear()
        lstQuery2.Items.Clear()
        lstTable.Items.Clear()
        ' -1 marks empty lists, so the next CreateSQL names its item Key0 unless the loop below
        ' sets iTag higher.
        iTag = -1
        sID = cboCondition.Value
        sCode = IsNull(cboCondition.SelectedRow.Cells("sCode").Value, "")
        sDisplay = IsNull(cboCondition.SelectedRow.Cells("sDisplay").Value, "")
        sTable = IsNull(cboCondition.SelectedRow.Cells("sTable").Value, "")
        Dim sSplit() As String = sCode.Split("/")
        Dim sSplitDisplay() As String = sDisplay.Split("/")
        Dim sSplitTable() As String = sTable.Split("-")

        If sSplit.Length > 0 AndAlso sSplitDisplay.Length > 0 AndAlso sSplitTable.Length > 0 Then
            For i As Integer = 0 To sSplit.Length - 1
                ' The loop stops at the first empty part in any of the three arrays, such as the
                ' trailing empty element left by Search's separators.
                If sSplit(i) = "" OrElse sSplitDisplay(i) = "" OrElse sSplitTable(i) = "" Then
                    Exit For
                Else
                    lstQuery2.Items.Add(sSplit(i))
                    lstQuery2.Items(i).Name = "Key" & i
                    lstQuery.Items.Add(sSplitDisplay(i))
                    lstQuery.Items(i).Name = "Key" & i
                    lstTable.Items.Add(sSplitTable(i))
                    lstTable.Items(i).Name = "Key" & i
                    ' iTag ends on the last loaded index, so a later CreateSQL continues numbering
                    ' after it.
                    iTag = i
                End If
            Next
        End If
    End Sub

    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ModMain.ClearMemoryUses()
    End Sub

    ''' <summary>
    ''' Shortcuts go through PerformClick, which does nothing for a hidden or disabled button. F2
    ''' therefore does nothing while btnSave is disabled, and Alt+E does nothing without export
    ''' rights.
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
            btnOldResult.PerformClick()
        End If

        If e.Alt Then
            If e.KeyCode = Keys.E Then
                btnExcel.PerformClick()
            End If
        End If

        ' Ctrl+X opens the detail view of the active row, Ctrl+L opens the caption editor and
        ' Ctrl+A selects every grid row.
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

#End Region

End Class
