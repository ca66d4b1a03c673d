' Wires up the configuration form's controls: a module selector switches tabs, each module's
' preview picture passes double-clicks to OpenImage, and each module's list combo turns a pick of
' the -1 entry into an add dialog followed by a reload. Reloads go through the shared field b,
' whose getList is called with the key of the region's module ("Home", "DM", "KH" and so on). Each
' combo's InitializeLayout handler reduces its drop-down to the s_Name column and tints the first
' row. The Home and DM radio groups choose between typing a URL, picking from the list and showing
' the picture, and the other two inputs are then hidden or read-only.
Imports TorbeVia.BLL
Imports TorbeVia.Ulti

Partial Public Class frmConfigProgram
    Inherits System.Windows.Forms.Form

#Region " Home Code"
    ''' <summary>
    ''' Index 0 means Home: the grid panel is shown and the Home tab selected. Indices 1 to 8 map in
    ''' order to the DM, KH, MH, BH, NV, TT, BC and HT tabs. For example, index 3 makes "MH"
    ''' visible, selects it and hides PanelGrid. Tabs are only made visible here, never hidden, so a
    ''' tab opened earlier stays visible after switching back to Home.
    ''' </summary>
    Private Sub cboModule_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboModule.ValueChanged
        If (cboModule.SelectedIndex = 0) Then
            PanelGrid.Visible = True
            TabModule.Tabs("Home").Selected = True
        Else
            If (cboModule.SelectedIndex = 1) Then
                TabModule.Tabs("DM").Visible = True
                TabModule.Tabs("DM").Selected = True
            ElseIf (cboModule.SelectedIndex = 2) Then
                TabModule.Tabs("KH").Visible = True
                TabModule.Tabs("KH").Selected = True
            ElseIf (cboModule.SelectedIndex = 3) Then
                TabModule.Tabs("MH").Visible = True
                TabModule.Tabs("MH").Selected = True
            ElseIf (cboModule.SelectedIndex = 4) Then
                TabModule.Tabs("BH").Visible = True
                TabModule.Tabs("BH").Selected = True
            ElseIf (cboModule.SelectedIndex = 5) Then
                TabModule.Tabs("NV").Visible = True
                TabModule.Tabs("NV").Selected = True
            ElseIf (cboModule.SelectedIndex = 6) Then
                TabModule.Tabs("TT").Visible = True
                TabModule.Tabs("TT").Selected = True
            ElseIf (cboModule.SelectedIndex = 7) Then
                TabModule.Tabs("BC").Visible = True
                TabModule.Tabs("BC").Selected = True
            ElseIf (cboModule.SelectedIndex = 8) Then
                TabModule.Tabs("HT").Visible = True
                TabModule.Tabs("HT").Selected = True
            End If
            ' Runs for every index other than 0, including one that matched no tab above, such as
            ' -1 when nothing is selected.
            PanelGrid.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' The nine DoubleClick handlers differ only in which picture box they name, so OpenImage
    ''' always receives the box that was double-clicked without reading sender.
    ''' </summary>
    Private Sub pic_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles pic.DoubleClick
        OpenImage(pic)
    End Sub
    Private Sub picDM_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles picDM.DoubleClick
        OpenImage(picDM)
    End Sub
    Private Sub picKH_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles picKH.DoubleClick
        OpenImage(picKH)
    End Sub

    Private Sub picMH_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles picMH.DoubleClick
        OpenImage(picMH)
    End Sub
    Private Sub picBH_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles picBH.DoubleClick
        OpenImage(picBH)
    End Sub
    Private Sub picNV_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles picNV.DoubleClick
        OpenImage(picNV)
    End Sub
    Private Sub picTT_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles picTT.DoubleClick
        OpenImage(picTT)
    End Sub
    Private Sub picBC_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles picBC.DoubleClick
        OpenImage(picBC)
    End Sub
    Private Sub picHT_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles picHT.DoubleClick
        OpenImage(picHT)
    End Sub
    ''' <summary>
    ''' Nothing and 0 both mean there is no real choice, so they are ignored, and any value other
    ''' than -1 is kept as picked. The -1 entry acts as an add command: frmAddFeatures is shown
    ''' through its ShowDialog(True) overload, which returns a string. An empty result clears the
    ''' selection so the -1 entry does not stay chosen.
    ''' </summary>
    Private Sub cboList_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboList.AfterCloseUp
        If cboList.Value Is Nothing Then Exit Sub
        If cboList.Value = 0 Then Exit Sub
        If cboList.Value = -1 Then
            Dim frm As New frmAddFeatures
            Dim kq As String = frm.ShowDialog(True)
            If kq <> "" Then
                ' The list is reloaded before Value is set because kq can only match a row that
                ' already exists in the new DataSource.
                cboList.DataSource = b.getList("Home")
                cboList.Value = kq
            Else : cboList.Value = Nothing
            End If
        End If
    End Sub
    ''' <summary>
    ''' With no DataSource there are no columns to configure, so the handler leaves at once.
    ''' </summary>
    Private Sub cboList_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboList.InitializeLayout
        If cboList.DataSource Is Nothing Then Exit Sub
        ' All band 0 columns are hidden first and s_Name is shown again afterwards, so the
        ' drop-down displays only the name whatever other columns getList returns. Reversing the
        ' two steps would leave s_Name hidden.
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        ' The row count check keeps an empty list from being indexed; when rows exist, row 0 gets
        ' a light cyan back color to set it apart.
        If cboList.Rows.Count > 0 Then cboList.Rows(0).Appearance.BackColor = Color.LightCyan
    End Sub
#End Region
#Region "DM Code"
    ''' <summary>
    ''' Same flow as cboList_AfterCloseUp, except that the reload after a successful add reads the
    ''' "DM" list into this combo.
    ''' </summary>
    Private Sub cboDMList_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDMList.AfterCloseUp
        If cboDMList.Value Is Nothing Then Exit Sub
        If cboDMList.Value = 0 Then Exit Sub
        If cboDMList.Value = -1 Then
            Dim frm As New frmAddFeatures
            Dim kq As String = frm.ShowDialog(True)
            If kq <> "" Then
                cboDMList.DataSource = b.getList("DM")
                cboDMList.Value = kq
            Else : cboDMList.Value = Nothing
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same column hiding and first-row tint as the Home combo, applied to the DM list.
    ''' </summary>
    Private Sub cboDMList_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboDMList.InitializeLayout
        If cboDMList.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        If cboDMList.Rows.Count > 0 Then cboDMList.Rows(0).Appearance.BackColor = Color.LightCyan
    End Sub
#End Region
#Region "KH Code"
    ''' <summary>
    ''' Add-entry handling as in the Home region; a non-empty dialog result reloads from the "KH"
    ''' list before selecting it.
    ''' </summary>
    Private Sub cboKHList_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboKHList.AfterCloseUp
        If cboKHList.Value Is Nothing Then Exit Sub
        If cboKHList.Value = 0 Then Exit Sub
        If cboKHList.Value = -1 Then
            Dim frm As New frmAddFeatures
            Dim kq As String = frm.ShowDialog(True)
            If kq <> "" Then
                cboKHList.DataSource = b.getList("KH")
                cboKHList.Value = kq
            Else : cboKHList.Value = Nothing
            End If
        End If
    End Sub
    ''' <summary>
    ''' Leaves only s_Name visible in the KH drop-down and tints its first row.
    ''' </summary>
    Private Sub cboKHList_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboKHList.InitializeLayout
        If cboKHList.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        If cboKHList.Rows.Count > 0 Then cboKHList.Rows(0).Appearance.BackColor = Color.LightCyan
    End Sub
#End Region
#Region "MH Code"
    ''' <summary>
    ''' The MH combo follows the same rules: it ignores Nothing and 0, opens the add dialog on -1,
    ''' and reloads from the "MH" list.
    ''' </summary>
    Private Sub cboMHList_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMHList.AfterCloseUp
        If cboMHList.Value Is Nothing Then Exit Sub
        If cboMHList.Value = 0 Then Exit Sub
        If cboMHList.Value = -1 Then
            Dim frm As New frmAddFeatures
            Dim kq As String = frm.ShowDialog(True)
            If kq <> "" Then
                cboMHList.DataSource = b.getList("MH")
                cboMHList.Value = kq
            Else : cboMHList.Value = Nothing
            End If
        End If
    End Sub
    ''' <summary>
    ''' Column and row styling for the MH list, identical to the other modules.
    ''' </summary>
    Private Sub cboMHList_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboMHList.InitializeLayout
        If cboMHList.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        If cboMHList.Rows.Count > 0 Then cboMHList.Rows(0).Appearance.BackColor = Color.LightCyan
    End Sub
#End Region
#Region "BH Code"
    ''' <summary>
    ''' For BH, a non-empty result from the add dialog reloads from the "BH" list and then selects
    ''' the returned value.
    ''' </summary>
    Private Sub cboBHList_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBHList.AfterCloseUp
        If cboBHList.Value Is Nothing Then Exit Sub
        If cboBHList.Value = 0 Then Exit Sub
        If cboBHList.Value = -1 Then
            Dim frm As New frmAddFeatures
            Dim kq As String = frm.ShowDialog(True)
            If kq <> "" Then
                cboBHList.DataSource = b.getList("BH")
                cboBHList.Value = kq
            Else : cboBHList.Value = Nothing
            End If
        End If
    End Sub
    ''' <summary>
    ''' Hides every BH column except s_Name, then tints row 0 if the list is not empty.
    ''' </summary>
    Private Sub cboBHList_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboBHList.InitializeLayout
        If cboBHList.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        If cboBHList.Rows.Count > 0 Then cboBHList.Rows(0).Appearance.BackColor = Color.LightCyan
    End Sub
#End Region
#Region "NV Code"
    ''' <summary>
    ''' The NV variant of the add-entry flow, using the "NV" key for the reload.
    ''' </summary>
    Private Sub cboNVList_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboNVList.AfterCloseUp
        If cboNVList.Value Is Nothing Then Exit Sub
        If cboNVList.Value = 0 Then Exit Sub
        If cboNVList.Value = -1 Then
            Dim frm As New frmAddFeatures
            Dim kq As String = frm.ShowDialog(True)
            If kq <> "" Then
                cboNVList.DataSource = b.getList("NV")
                cboNVList.Value = kq
            Else : cboNVList.Value = Nothing
            End If
        End If
    End Sub
    ''' <summary>
    ''' NV list styling, with the same hide-all-then-show-s_Name order as the Home combo.
    ''' </summary>
    Private Sub cboNVList_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboNVList.InitializeLayout
        If cboNVList.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        If cboNVList.Rows.Count > 0 Then cboNVList.Rows(0).Appearance.BackColor = Color.LightCyan
    End Sub
#End Region
#Region "TT Code"
    ''' <summary>
    ''' The TT variant; an empty dialog result clears the TT selection.
    ''' </summary>
    Private Sub cboTTList_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTTList.AfterCloseUp
        If cboTTList.Value Is Nothing Then Exit Sub
        If cboTTList.Value = 0 Then Exit Sub
        If cboTTList.Value = -1 Then
            Dim frm As New frmAddFeatures
            Dim kq As String = frm.ShowDialog(True)
            If kq <> "" Then
                cboTTList.DataSource = b.getList("TT")
                cboTTList.Value = kq
            Else : cboTTList.Value = Nothing
            End If
        End If
    End Sub
    ''' <summary>
    ''' TT list styling; it does nothing until a DataSource is set.
    ''' </summary>
    Private Sub cboTTList_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboTTList.InitializeLayout
        If cboTTList.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        If cboTTList.Rows.Count > 0 Then cboTTList.Rows(0).Appearance.BackColor = Color.LightCyan
    End Sub
#End Region
#Region "BC Code"
    ''' <summary>
    ''' The BC variant of the add-entry flow, reloading from the "BC" list.
    ''' </summary>
    Private Sub cboBCList_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBCList.AfterCloseUp
        If cboBCList.Value Is Nothing Then Exit Sub
        If cboBCList.Value = 0 Then Exit Sub
        If cboBCList.Value = -1 Then
            Dim frm As New frmAddFeatures
            Dim kq As String = frm.ShowDialog(True)
            If kq <> "" Then
                cboBCList.DataSource = b.getList("BC")
                cboBCList.Value = kq
            Else : cboBCList.Value = Nothing
            End If
        End If
    End Sub
    ''' <summary>
    ''' BC list styling, identical in every step to the other modules.
    ''' </summary>
    Private Sub cboBCList_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboBCList.InitializeLayout
        If cboBCList.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        If cboBCList.Rows.Count > 0 Then cboBCList.Rows(0).Appearance.BackColor = Color.LightCyan
    End Sub
#End Region
#Region "HT Code"
    ''' <summary>
    ''' The HT variant of the add-entry flow, reloading from the "HT" list.
    ''' </summary>
    Private Sub cboHTList_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboHTList.AfterCloseUp
        If cboHTList.Value Is Nothing Then Exit Sub
        If cboHTList.Value = 0 Then Exit Sub
        If cboHTList.Value = -1 Then
            Dim frm As New frmAddFeatures
            Dim kq As String = frm.ShowDialog(True)
            If kq <> "" Then
                cboHTList.DataSource = b.getList("HT")
                cboHTList.Value = kq
            Else : cboHTList.Value = Nothing
            End If
        End If
    End Sub
    ''' <summary>
    ''' HT list styling: only s_Name is shown, and row 0 is tinted when present.
    ''' </summary>
    Private Sub cboHTList_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboHTList.InitializeLayout
        If cboHTList.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        If cboHTList.Rows.Count > 0 Then cboHTList.Rows(0).Appearance.BackColor = Color.LightCyan
    End Sub
#End Region
#Region "Home - Background - URL"
    ''' <summary>
    ''' Fires both when the radio is checked and when it is unchecked. When checked, only the URL
    ''' box is editable, the picture is hidden and the list is locked. When unchecked, all three
    ''' flip, but the newly checked radio's handlers then overwrite that interim state.
    ''' </summary>
    Private Sub radURL_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radURL.CheckedChanged
        txtURL.ReadOnly = Not radURL.Checked
        pic.Visible = Not radURL.Checked
        cboList.ReadOnly = radURL.Checked
    End Sub
    ''' <summary>
    ''' Mirrors radURL_CheckedChanged for the list option: checking it unlocks cboList and locks
    ''' txtURL.
    ''' </summary>
    Private Sub radListDisplay_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radListDisplay.CheckedChanged
        cboList.ReadOnly = Not radListDisplay.Checked
        pic.Visible = Not radListDisplay.Checked
        txtURL.ReadOnly = radListDisplay.Checked
    End Sub
    ''' <summary>
    ''' Checking it shows the picture and locks both inputs. Unchecking it hides the picture and
    ''' unlocks both, which lasts only until the other radio's handlers run.
    ''' </summary>
    Private Sub radBackgroundDisplay_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radBackgroundDisplay.CheckedChanged
        pic.Visible = radBackgroundDisplay.Checked
        txtURL.ReadOnly = radBackgroundDisplay.Checked
        cboList.ReadOnly = radBackgroundDisplay.Checked
    End Sub
    ''' <summary>
    ''' Click is raised after the radio's Checked value has been updated, so the handler rebuilds
    ''' the whole state from whichever radio is checked rather than from which one was clicked. The
    ''' editable input gets the default back color (Nothing) and the locked ones a transparent back
    ''' color.
    ''' </summary>
    Private Sub radURL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles radURL.Click
        If radURL.Checked Then
            pic.Visible = False
            cboList.ReadOnly = True
            txtURL.ReadOnly = False
            cboList.Appearance.BackColor = Color.Transparent
            txtURL.Appearance.BackColor = Nothing
        ElseIf radListDisplay.Checked Then
            pic.Visible = False
            cboList.ReadOnly = False
            txtURL.ReadOnly = True
            cboList.Appearance.BackColor = Nothing
            txtURL.Appearance.BackColor = Color.Transparent
            ' In list mode the first row is activated so that a selection exists; the row count
            ' check avoids indexing an empty list.
            If cboList.Rows.Count > 0 Then cboList.Rows(0).Activate()
        ElseIf radBackgroundDisplay.Checked Then
            pic.Visible = True
            cboList.ReadOnly = True
            txtURL.ReadOnly = True
            cboList.Appearance.BackColor = Color.Transparent
            txtURL.Appearance.BackColor = Color.Transparent
        End If
    End Sub
    ''' <summary>
    ''' Same body as radURL_Click, so a click on any radio in the group ends in the same state.
    ''' </summary>
    Private Sub radListDisplay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles radListDisplay.Click
        If radURL.Checked Then
            pic.Visible = False
            cboList.ReadOnly = True
            txtURL.ReadOnly = False
            cboList.Appearance.BackColor = Color.Transparent
            txtURL.Appearance.BackColor = Nothing
        ElseIf radListDisplay.Checked Then
            pic.Visible = False
            cboList.ReadOnly = False
            txtURL.ReadOnly = True
            cboList.Appearance.BackColor = Nothing
            txtURL.Appearance.BackColor = Color.Transparent
            If cboList.Rows.Count > 0 Then cboList.Rows(0).Activate()
        ElseIf radBackgroundDisplay.Checked Then
            pic.Visible = True
            cboList.ReadOnly = True
            txtURL.ReadOnly = True
            cboList.Appearance.BackColor = Color.Transparent
            txtURL.Appearance.BackColor = Color.Transparent
        End If
    End Sub
    ''' <summary>
    ''' Same body again, so clicking the background option also settles the URL and list controls
    ''' and their colors.
    ''' </summary>
    Private Sub radBackgroundDisplay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles radBackgroundDisplay.Click
        If radURL.Checked Then
            pic.Visible = False
            cboList.ReadOnly = True
            txtURL.ReadOnly = False
            cboList.Appearance.BackColor = Color.Transparent
            txtURL.Appearance.BackColor = Nothing
        ElseIf radListDisplay.Checked Then
            pic.Visible = False
            cboList.ReadOnly = False
            txtURL.ReadOnly = True
            cboList.Appearance.BackColor = Nothing
            txtURL.Appearance.BackColor = Color.Transparent
            If cboList.Rows.Count > 0 Then cboList.Rows(0).Activate()
        ElseIf radBackgroundDisplay.Checked Then
            pic.Visible = True
            cboList.ReadOnly = True
            txtURL.ReadOnly = True
            cboList.Appearance.BackColor = Color.Transparent
            txtURL.Appearance.BackColor = Color.Transparent
        End If
    End Sub
#End Region
#Region "DM - Background - URL"
    ''' <summary>
    ''' The DM group has no Click handlers, so its state comes from these three CheckedChanged
    ''' handlers alone, and back colors are left unchanged.
    ''' </summary>
    Private Sub radDMURL_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radDMURL.CheckedChanged
        txtDMURL.ReadOnly = Not radDMURL.Checked
        picDM.Visible = Not radDMURL.Checked
        cboDMList.ReadOnly = radDMURL.Checked
    End Sub
    ''' <summary>
    ''' The method name says ListDisplay, but the Handles clause binds it to radDMList, and that
    ''' clause decides which control raises it.
    ''' </summary>
    Private Sub radDMListDisplay_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radDMList.CheckedChanged
        cboDMList.ReadOnly = Not radDMList.Checked
        picDM.Visible = Not radDMList.Checked
        txtDMURL.ReadOnly = radDMList.Checked
    End Sub
    ''' <summary>
    ''' Bound to radDMBackground: when it is checked, picDM is shown and both the URL box and the DM
    ''' list are locked.
    ''' </summary>
    Private Sub radDMBackgroundDisplay_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radDMBackground.CheckedChanged
        picDM.Visible = radDMBackground.Checked
        txtDMURL.ReadOnly = radDMBackground.Checked
        cboDMList.ReadOnly = radDMBackground.Checked
    End Sub
#End Region
End Class
