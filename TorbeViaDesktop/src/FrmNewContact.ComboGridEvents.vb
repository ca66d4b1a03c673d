' Handles the events of the contact entry form: the save and close buttons, the lookup combos,
' their validation, and the grid of linked objects. The type, position, department, nation,
' province and district combos each have an "add new" row ("0" for the first three, "-1" for the
' geographic ones). Picking that row opens a child form, reloads the combo's list and selects the
' new entry. Nation, province and district cascade by rewriting the RowFilter of each combo's
' DataTable DefaultView. The object grid is bound to an IList(Of MPR_Object_Contact) that the add
' and delete handlers change in place and then rebind.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.Ulti

Partial Public Class FrmNewContact
    Inherits System.Windows.Forms.Form


#Region "Save"
    ''' <summary>
    ''' Saves through SAVE and does nothing further if it returns False.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If SAVE() Then
            ' When txtIDSort holds "0", the form is cleared with ClearInfo and stays open for
            ' another entry. Any other value shows the success message and closes the form.
            If txtIDSort.Text = "0" Then
                ClearInfo()
            Else
                ShowMsgInfo(m_MsgSaveSuccess, m_MsgCaption)
                Me.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Unlike btnSave, this closes after any successful save, with no message and no clearing.
    ''' </summary>
    Private Sub btnSaveClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveClose.Click
        If SAVE() Then
            Me.Close()
        End If
    End Sub

    ' Close form
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
#End Region

#Region "Combo"
    ''' <summary>
    ''' Value "0" marks the add-new row. Opening FrmNewContactType there lets the user create a type
    ''' without leaving this form.
    ''' </summary>
    Private Sub cboType_AfterCloseUp(sender As Object, e As EventArgs) Handles cboType.AfterCloseUp
        If cboType.Value Is Nothing Then
            Return
        End If
        If cboType.Value.ToString = "0" Then
            Dim frm = New FrmNewContactType
            Dim s = frm.ShowDialog(True)
            ' A non-empty string means an entry was created. The list is reloaded through
            ' cls.getListType and matched by display text, because Text is set rather than Value.
            ' An empty string clears the selection, so the "0" row does not stay selected for
            ' cboType_Validated to reject.
            If (s <> "") Then
                cboType.DataSource = cls.getListType
                cboType.Text = s
            Else
                cboType.Value = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Hides every column and then shows only s_Name, so the drop-down lists names alone. Row 0 is
    ''' tinted LightCyan to set it apart. Nothing happens while no data source is bound.
    ''' </summary>
    Private Sub cboType_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboType.InitializeLayout
        If cboType.DataSource Is Nothing Then Exit Sub

        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        With e.Layout.Bands(0)
            .Columns("s_Name").Hidden = False
        End With
        If cboType.Rows.Count > 0 Then cboType.Rows(0).Appearance.BackColor = Drawing.Color.LightCyan
    End Sub

    ''' <summary>
    ''' Same add-new flow as cboType, using FrmNewPosition and cls.getListPosition.
    ''' </summary>
    Private Sub cboPosition_AfterCloseUp(sender As Object, e As EventArgs) Handles cboPosition.AfterCloseUp
        If cboPosition.Value Is Nothing Then
            Return
        End If
        If cboPosition.Value.ToString = "0" Then
            Dim frm = New FrmNewPosition
            Dim s = frm.ShowDialog(True)
            If (s <> "") Then
                cboPosition.DataSource = cls.getListPosition
                cboPosition.Text = s
            Else
                cboPosition.Value = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same layout rule as cboType: only s_Name is shown and row 0 is tinted.
    ''' </summary>
    Private Sub cboPosition_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboPosition.InitializeLayout
        If cboPosition.DataSource Is Nothing Then Exit Sub

        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        With e.Layout.Bands(0)
            .Columns("s_Name").Hidden = False
        End With
        If cboPosition.Rows.Count > 0 Then cboPosition.Rows(0).Appearance.BackColor = Drawing.Color.LightCyan
    End Sub

    ''' <summary>
    ''' Same add-new flow as cboType, using FrmNewDepartment and cls.getListDepartment.
    ''' </summary>
    Private Sub cboDepartment_AfterCloseUp(sender As Object, e As EventArgs) Handles cboDepartment.AfterCloseUp
        If cboDepartment.Value Is Nothing Then
            Return
        End If
        If cboDepartment.Value.ToString = "0" Then
            Dim frm = New FrmNewDepartment
            Dim s = frm.ShowDialog(True)
            If (s <> "") Then
                cboDepartment.DataSource = cls.getListDepartment
                cboDepartment.Text = s
            Else
                cboDepartment.Value = Nothing
            End If
        End If
    End Sub


    ''' <summary>
    ''' Same layout rule as cboType: only s_Name is shown and row 0 is tinted.
    ''' </summary>
    Private Sub cboDepartment_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboDepartment.InitializeLayout
        If cboDepartment.DataSource Is Nothing Then Exit Sub

        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        With e.Layout.Bands(0)
            .Columns("s_Name").Hidden = False
        End With
        If cboDepartment.Rows.Count > 0 Then cboDepartment.Rows(0).Appearance.BackColor = Drawing.Color.LightCyan
    End Sub




    ''' <summary>
    ''' The geographic combos also show their code column next to the name. Here that is
    ''' s_Nation_ID.
    ''' </summary>
    Private Sub cboNation_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboNation.InitializeLayout
        If cboNation.DataSource Is Nothing Then Exit Sub

        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        With e.Layout.Bands(0)
            .Columns("s_Name").Hidden = False
            .Columns("s_Nation_ID").Hidden = False
        End With
        If cboNation.Rows.Count > 0 Then cboNation.Rows(0).Appearance.BackColor = Drawing.Color.LightCyan
    End Sub

    ''' <summary>
    ''' Shows s_Name and s_Province_ID. Row 0 is tinted.
    ''' </summary>
    Private Sub cboProvince_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboProvince.InitializeLayout
        If cboProvince.DataSource Is Nothing Then Exit Sub

        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        With e.Layout.Bands(0)
            .Columns("s_Name").Hidden = False
            .Columns("s_Province_ID").Hidden = False
        End With
        If cboProvince.Rows.Count > 0 Then cboProvince.Rows(0).Appearance.BackColor = Drawing.Color.LightCyan
    End Sub

    ''' <summary>
    ''' Shows s_Name and s_District_ID. Row 0 is tinted.
    ''' </summary>
    Private Sub cboDistrict_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboDistrict.InitializeLayout
        If cboDistrict.DataSource Is Nothing Then Exit Sub

        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        With e.Layout.Bands(0)
            .Columns("s_Name").Hidden = False
            .Columns("s_District_ID").Hidden = False
        End With
        If cboDistrict.Rows.Count > 0 Then cboDistrict.Rows(0).Appearance.BackColor = Drawing.Color.LightCyan
    End Sub
    ''' <summary>
    ''' Value is an Object, and VB compares a Nothing value as equal to "", so this returns on both
    ''' an empty and a missing value.
    ''' </summary>
    Private Sub cboNation_AfterCloseUp(sender As Object, e As EventArgs) Handles cboNation.AfterCloseUp
        If cboNation.Value = "" Then
            Return
        End If
        ' The add-new row here is "-1", not "0". After reload, the returned string is assigned to
        ' Value rather than Text, so it is treated as the new nation's id.
        If cboNation.Value = "-1" Then
            Dim frm = New frmNewNationalities
            Dim s = frm.ShowDialog(True)
            If (s <> "") Then
                cboNation.DataSource = cls.getListNation
                cboNation.Value = s
            Else
                cboNation.Value = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Cascades a nation change down to the province and district lists by filtering their
    ''' DefaultViews. Filters on a view hide rows without changing the underlying tables.
    ''' </summary>
    Private Sub cboNation_ValueChanged(sender As Object, e As EventArgs) Handles cboNation.ValueChanged
        Dim dtProvince As DataTable = cboProvince.DataSource
        Dim dtDistrict As DataTable = cboDistrict.DataSource
        ' An empty nation removes both filters, so every province and district is listed again.
        If cboNation.Value = "" Then
            If dtProvince IsNot Nothing Then dtProvince.DefaultView.RowFilter = ""
            If dtDistrict IsNot Nothing Then dtDistrict.DefaultView.RowFilter = ""
        Else
            ' Choosing the nation's add-new row leaves provinces unfiltered. Otherwise provinces
            ' are limited to the chosen nation, plus the "-1" row so that adding a province stays
            ' possible. Single quotes are doubled for the filter syntax: nation O'X gives
            ' s_Nation_ID='O''X'.
            If cboNation.Value = "-1" Then
                dtProvince.DefaultView.RowFilter = ""
            Else
                dtProvince.DefaultView.RowFilter = "s_ID='-1' or s_Nation_ID='" & (cboNation.Value.ToString.Replace("'", "''")) & "'"
            End If
            ' Rows(0), the tinted row, is skipped and the first row after it becomes the province.
            ' If the filter leaves only one row, the province is set to "". For example, a nation
            ' with two provinces shows three rows, and Rows(1) is the first of its own provinces.
            If cboProvince.Rows.Count > 1 Then cboProvince.Value = cboProvince.Rows(1).Cells("s_ID").Value Else cboProvince.Value = ""
            Dim strListProvince As String = getlistProvince()
            ' This runs after the province change above. The wider filter applies only when no real
            ' province is selected. getlistProvince must return a parenthesised list for the IN operator.
            If cboProvince.Value = "" Or cboProvince.Value = "-1" Then
                dtDistrict.DefaultView.RowFilter = "s_ID='-1' or s_Province_ID in " & strListProvince
            Else
                dtDistrict.DefaultView.RowFilter = "s_ID='-1' or s_Province_ID='" & (cboProvince.Value.ToString.Replace("'", "''")) & "'"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns on Nothing and "" first, so only a real choice reaches the add-new check.
    ''' </summary>
    Private Sub cboProvince_AfterCloseUp(sender As Object, e As EventArgs) Handles cboProvince.AfterCloseUp
        If cboProvince.Value Is Nothing Then
            Return
        End If
        If cboProvince.Value = "" Then
            Return
        End If
        If cboProvince.Value = "-1" Then
            ' Passes the current nation to FrmNewProvince. The "-1" sentinel is turned into "" so
            ' the add-new marker is never handed over as a nation.
            Dim w As String = cboNation.Value
            If w = "-1" Then w = ""
            Dim frm = New FrmNewProvince
            Dim s = frm.ShowDialog(True, w)
            If (s <> "") Then
                ' Assigning a fresh DataSource replaces the table, so the nation filter set by
                ' cboNation_ValueChanged has to be applied again.
                cboProvince.DataSource = cls.getListProvince
                If cboNation.Value <> "" And cboNation.Value <> "-1" Then
                    Dim dt As DataTable = cboProvince.DataSource
                    dt.DefaultView.RowFilter = "s_ID='-1' or s_Nation_ID='" & (cboNation.Value.ToString.Replace("'", "''")) & "'"
                    ' DataTable.Select searches the whole table regardless of the view filter. The
                    ' new id is selected only if it belongs to the current nation; otherwise Value
                    ' is left as it was.
                    Dim r() = dt.Select("s_ID='" & (s.Replace("'", "''")) & "' and s_Nation_ID='" & cboNation.Value.ToString.Replace("'", "''") & "'")
                    If r.Length > 0 Then cboProvince.Value = s
                Else
                    ' With no real nation selected, the new province is selected without a nation
                    ' check.
                    cboProvince.Value = s
                End If
            Else
                cboProvince.Value = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Narrows districts to the chosen province. With no real province, it falls back to the
    ''' provinces listed by getlistProvince.
    ''' </summary>
    Private Sub cboProvince_ValueChanged(sender As Object, e As EventArgs) Handles cboProvince.ValueChanged
        Dim dtDistrict As DataTable = cboDistrict.DataSource
        If dtDistrict Is Nothing Then Exit Sub
        If cboProvince.Value = "-1" Or cboProvince.Value = "" Then
            dtDistrict.DefaultView.RowFilter = "s_ID='-1' or s_Province_ID in " & getlistProvince()
        Else
            dtDistrict.DefaultView.RowFilter = "s_ID='-1' or s_Province_ID='" & (cboProvince.Value.ToString.Replace("'", "''")) & "'"
        End If
        ' As with provinces, Rows(0) is skipped and the first district after it is selected, or ""
        ' when no other row remains.
        If cboDistrict.Rows.Count > 1 Then cboDistrict.Value = cboDistrict.Rows(1).Cells("s_ID").Value Else cboDistrict.Value = ""
    End Sub

    ''' <summary>
    ''' Mirrors cboProvince_AfterCloseUp one level down. Here the province is passed to the
    ''' frmNewDistrict constructor, not to ShowDialog.
    ''' </summary>
    Private Sub cboDistrict_AfterCloseUp(sender As Object, e As EventArgs) Handles cboDistrict.AfterCloseUp
        If cboDistrict.Value Is Nothing Then
            Return
        End If
        If cboDistrict.Value = "" Then
            Return
        End If
        If cboDistrict.Value = "-1" Then
            Dim w As String = cboProvince.Value
            If w = "-1" Then w = ""
            Dim frm = New frmNewDistrict(w)
            Dim s = frm.ShowDialog(True)
            If (s <> "") Then
                cboDistrict.DataSource = cls.getListDistrict
                Dim dt As DataTable = cboDistrict.DataSource
                ' The reloaded table first gets the wide filter over all listed provinces. It is
                ' narrowed to the selected province only when a real one is chosen.
                dt.DefaultView.RowFilter = "s_ID='-1' or s_Province_ID in " & getlistProvince()
                If cboProvince.Value <> "" And cboProvince.Value <> "-1" Then
                    dt.DefaultView.RowFilter = "s_ID='-1' or s_Province_ID='" & (cboProvince.Value.ToString.Replace("'", "''")) & "'"
                    ' As for provinces, Select checks the base table, so the new district is
                    ' selected only when it sits under the current province.
                    Dim r() = dt.Select("s_ID='" & (s.Replace("'", "''")) & "' and s_Province_ID='" & (cboProvince.Value.ToString.Replace("'", "''")) & "'")
                    If r.Length > 0 Then cboDistrict.Value = s
                Else
                    cboDistrict.Value = s
                End If
            Else
                cboDistrict.Value = Nothing
            End If
        End If
    End Sub

#End Region

#Region "Sự kiện Validated"
    ''' <summary>
    ''' Flags the combo when typed text matches no row, or when the add-new value "0" is still
    ''' selected. The message comes from a literal when m_Lang is 1 and from clsLang otherwise.
    ''' Focus is then returned to the combo.
    ''' </summary>
    Private Sub cboDepartment_Validated(sender As Object, e As EventArgs) Handles cboDepartment.Validated
        Dim check As Integer
        If cboDepartment.SelectedRow Is Nothing AndAlso cboDepartment.Text.Trim <> "" Then
            check = 1
        Else
            If cboDepartment.Value = "0" Then
                check = 1
            End If
        End If
        If check <> 0 Then
            If m_Lang = 1 Then
                ShowMsg("Bộ phận " & My.Resources.ResBMS.Info, m_MsgCaption)
            Else
                ShowMsg(clsLang.getLang(m_Lang, 804) & " " & My.Resources.ResBMS.Info, m_MsgCaption)
            End If
            cboDepartment.Focus()
        Else
        End If
    End Sub
    ''' <summary>
    ''' District, nation and province flag only unmatched text. A "-1" value is not checked here.
    ''' </summary>
    Private Sub cboDistrict_Validated(sender As Object, e As EventArgs) Handles cboDistrict.Validated
        Dim check As Integer
        If cboDistrict.SelectedRow Is Nothing AndAlso cboDistrict.Text.Trim <> "" Then
            check = 1
        Else
            check = 0
        End If
        If check <> 0 Then
            If m_Lang = 1 Then
                ShowMsg("Quận/huyện " & My.Resources.ResBMS.Info, m_MsgCaption)
            Else
                ShowMsg(clsLang.getLang(m_Lang, 803) & " " & My.Resources.ResBMS.Info, m_MsgCaption)
            End If
            cboDistrict.Focus()
        Else
        End If
    End Sub

    ''' <summary>
    ''' Same rule as cboDistrict_Validated, using the nation label.
    ''' </summary>
    Private Sub cboNation_Validated(sender As Object, e As EventArgs) Handles cboNation.Validated

        Dim check As Integer
        If cboNation.SelectedRow Is Nothing AndAlso cboNation.Text.Trim <> "" Then
            check = 1
        Else
            check = 0
        End If
        If check <> 0 Then
            If m_Lang = 1 Then
                ShowMsg("Quốc gia " & My.Resources.ResBMS.Info, m_MsgCaption)
            Else
                ShowMsg(clsLang.getLang(m_Lang, 269) & " " & My.Resources.ResBMS.Info, m_MsgCaption)
            End If
            cboNation.Focus()
        Else
        End If

    End Sub

    ''' <summary>
    ''' Same two checks as cboDepartment_Validated: unmatched text, or the "0" add-new row.
    ''' </summary>
    Private Sub cboPosition_Validated(sender As Object, e As EventArgs) Handles cboPosition.Validated
        Dim check As Integer
        If cboPosition.SelectedRow Is Nothing AndAlso cboPosition.Text.Trim <> "" Then
            check = 1
        Else
            If cboPosition.Value = "0" Then
                check = 1
            End If
        End If
        If check <> 0 Then
            If m_Lang = 1 Then
                ShowMsg("Chức vụ " & My.Resources.ResBMS.Info, m_MsgCaption)
            Else
                ShowMsg(clsLang.getLang(m_Lang, 173) & " " & My.Resources.ResBMS.Info, m_MsgCaption)
            End If
            cboPosition.Focus()
        Else
        End If
    End Sub

    ''' <summary>
    ''' Same rule as cboDistrict_Validated, using the province label.
    ''' </summary>
    Private Sub cboProvince_Validated(sender As Object, e As EventArgs) Handles cboProvince.Validated
        Dim check As Integer
        If cboProvince.SelectedRow Is Nothing AndAlso cboProvince.Text.Trim <> "" Then
            check = 1
        Else
            check = 0
        End If
        If check <> 0 Then
            If m_Lang = 1 Then
                ShowMsg("Tỉnh thành " & My.Resources.ResBMS.Info, m_MsgCaption)
            Else
                ShowMsg(clsLang.getLang(m_Lang, 40) & " " & My.Resources.ResBMS.Info, m_MsgCaption)
            End If
            cboProvince.Focus()
        Else
        End If
    End Sub

    ''' <summary>
    ''' Same two checks as cboDepartment_Validated, using the contact type label.
    ''' </summary>
    Private Sub cboType_Validated(sender As Object, e As EventArgs) Handles cboType.Validated
        Dim check As Integer
        If cboType.SelectedRow Is Nothing AndAlso cboType.Text.Trim <> "" Then
            check = 1
        Else
            If cboType.Value = "0" Then
                check = 1
            End If
        End If
        If check <> 0 Then
            If m_Lang = 1 Then
                ShowMsg("Loại người liên hệ " & My.Resources.ResBMS.Info, m_MsgCaption)
            Else
                ShowMsg(clsLang.getLang(m_Lang, 802) & " " & My.Resources.ResBMS.Info, m_MsgCaption)
            End If
            cboType.Focus()
        Else
        End If
    End Sub
#End Region

#Region "GridObject"
    ''' <summary>
    ''' Hides every column, then shows s_O_ID and s_Object_Name in that order. Left-aligned cells,
    ''' centred headers and captions from TextMultiLang are set for both.
    ''' </summary>
    Private Sub GridObject_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridObject.InitializeLayout
        If GridObject.DataSource Is Nothing Then Exit Sub

        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        ' vPosition counts up so each shown column gets the next VisiblePosition. Inserting a
        ' column means adding a step here.
        Dim vPosition As Integer = 0
        With e.Layout.Bands(0)
            .Columns("s_O_ID").Header.VisiblePosition = vPosition
            .Columns("s_O_ID").Hidden = False
            .Columns("s_O_ID").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            .Columns("s_O_ID").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("s_O_ID").Header.Caption = TextMultiLang(m_Lang, "Mã đối tượng", 898)

            vPosition = vPosition + 1
            .Columns("s_Object_Name").Header.VisiblePosition = vPosition
            .Columns("s_Object_Name").Hidden = False
            .Columns("s_Object_Name").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            .Columns("s_Object_Name").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("s_Object_Name").Header.Caption = TextMultiLang(m_Lang, "Tên đối tượng", 899)
        End With
        GridObject.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        ' Sets the grid's filter row to match by Contains by default.
        GridObject.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains

        ' Called last, so anything it sets on these columns overrides the defaults above.
        clsuf.FormatGridFromDB(Me.Name, GridObject, m_Lang)
    End Sub



    ''' <summary>
    ''' Ctrl+Z opens FrmFormatUltraGrid for this form and grid.
    ''' </summary>
    Private Sub GridObject_KeyDown(sender As Object, e As KeyEventArgs) Handles GridObject.KeyDown
        If e.Control Then
            If e.KeyCode = Keys.Z Then
                Dim frm As New FrmFormatUltraGrid(Me.Name, GridObject, m_Lang)
                frm.ShowDialog()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The delete item is shown only when a real row is active. An index of -1 counts as no row,
    ''' matching the checks in T_DEL_Click.
    ''' </summary>
    Private Sub GridObject_MouseDown(sender As Object, e As MouseEventArgs) Handles GridObject.MouseDown
        Dim r As Infragistics.Win.UltraWinGrid.UltraGridRow = GridObject.ActiveRow
        If r Is Nothing Then
            T_DEL.Visible = False
        ElseIf r.Index = -1 Then
            T_DEL.Visible = False
        Else
            T_DEL.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' FrmObject receives the same list instance and changes it directly. After the dialog,
    ''' unbinding and rebinding makes the grid show those changes.
    ''' </summary>
    Private Sub T_Add_Click(sender As Object, e As EventArgs) Handles T_Add.Click
        Dim ltsO As IList(Of MPR_Object_Contact) = GridObject.DataSource
        If ltsO Is Nothing Then Exit Sub
        Dim frmact = New FrmObject(ltsO)
        frmact.ShowDialog()
        GridObject.DataSource = Nothing
        GridObject.DataSource = ltsO
    End Sub

    ''' <summary>
    ''' The row to remove is found by its s_Object_ID through getindexArrOContact, not by the grid
    ''' row index, since grid order can differ from list order after sorting or filtering. A lookup
    ''' result of -1 leaves the list untouched.
    ''' </summary>
    Private Sub T_DEL_Click(sender As Object, e As EventArgs) Handles T_DEL.Click
        Dim o_index As Int32
        If GridObject.ActiveRow Is Nothing Then Exit Sub
        If GridObject.ActiveRow.Index = -1 Then Exit Sub
        Dim ltsO As IList(Of MPR_Object_Contact) = GridObject.DataSource
        If ltsO Is Nothing Then Exit Sub
        o_index = getindexArrOContact(ltsO, GridObject.ActiveRow.Cells("s_Object_ID").Value)
        If o_index = -1 Then Exit Sub
        ' Unbinds before RemoveAt so the grid does not keep a row for the removed item, then
        ' rebinds to the changed list.
        GridObject.DataSource = Nothing
        ltsO.RemoveAt(o_index)
        GridObject.DataSource = ltsO

    End Sub
#End Region

    Private Sub txtContact_ID_KeyDown(sender As Object, e As KeyEventArgs) Handles txtContact_ID.KeyDown
        ' Enter is left to KeyPress on this field, which moves focus to the next field, so focus
        ' moves only once.
        If e.KeyCode = Keys.Enter Then Return
    End Sub

    ''' <summary>
    ''' Enter is ignored here, as in txtContact_ID_KeyDown.
    ''' </summary>
    Private Sub txtName_KeyDown(sender As Object, e As KeyEventArgs) Handles txtName.KeyDown
        If e.KeyCode = Keys.Enter Then Return
    End Sub

    ''' <summary>
    ''' On Enter, focus moves to cboPosition only if the typed text matches a list item. Otherwise a
    ''' message is shown and focus stays on the combo.
    ''' </summary>
    Private Sub cboType_KeyDown(sender As Object, e As KeyEventArgs) Handles cboType.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Not cboType.IsItemInList Then
                ShowMsgMultiLang("Loại người liên hệ này không thuộc trong danh sách.", 799)
                cboType.Focus()
            Else
                cboPosition.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same Enter rule, moving on to cboDepartment.
    ''' </summary>
    Private Sub cboPosition_KeyDown(sender As Object, e As KeyEventArgs) Handles cboPosition.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Not cboPosition.IsItemInList Then
                ShowMsgMultiLang("Chức vụ này không thuộc trong danh sách.", 800)
                cboPosition.Focus()
            Else
                cboDepartment.Focus()
            End If
        End If
    End Sub

End Class
