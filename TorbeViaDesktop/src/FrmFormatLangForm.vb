' Builds an editable grid of the captioned elements on a parent form, so that each element's
' caption and tooltip can be stored per language in database tables. FillControl walks the menu,
' explorer bar, SandBar, ribbon and status bar collections given to the constructor. It then walks
' the form's whole control tree and adds one tbControl row per element through Addrow. Picking a
' language in cmbLang runs LoadLang, which matches those rows by form and control name against
' tblFormControl and tblMultiLang and fills in stored IDs, originals and translations. SAVE writes
' every row back, and when the language ID is not 1 it also replaces that control's tblMultiLang
' row.
Imports Infragistics.Win.UltraWinGrid

Public Class FrmFormatLangForm
    ''' <summary>
    ''' Each array is supplied by the parameterized constructor. FillControl skips any array that is
    ''' Nothing.
    ''' </summary>
    Private ArrContextMenuStrip As ContextMenuStrip()
    Private ArrMenuStrip As MenuStrip()
    Private arrToolbar As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager()
    Private arrExplorer As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar()
    Private arrUltraStatusBar As Infragistics.Win.UltraWinStatusBar.UltraStatusBar()
    ''' <summary>
    ''' FindCtl reads tooltips only from the first ToolTip in this array.
    ''' </summary>
    Private arrToolTip As ToolTip()
    Private frmParent As Form
    ''' <summary>
    ''' Holds one row per collected element and is the grid's data source. An ID of 0 marks a row
    ''' with no matching tblFormControl record, which SAVE then inserts.
    ''' </summary>
    Private tbControl As DataTable
    ''' <summary>
    ''' Snapshot of tbControl as first collected, taken at the end of FillControl.
    ''' </summary>
    Private tbControlOri As DataTable
    Private arrSDToolBar() As TD.SandBar.ToolBar
    ''' <summary>
    ''' Rebuilds tbControl from scratch. Rows are added in this order: context menus, menu strips,
    ''' explorer bars, SandBar toolbars, ribbons, status bars, and then the form's control tree.
    ''' Every row starts with empty text and tooltip and valid True. frmParent must be set first,
    ''' because every row records frmParent.Name and the control walk starts from it.
    ''' </summary>
    Public Sub FillControl()
        tbControl = New DataTable
        tbControl.Columns.Add("ID", GetType(Integer))
        tbControl.Columns.Add("formName")
        tbControl.Columns.Add("type")
        tbControl.Columns.Add("name")
        tbControl.Columns.Add("textOri")
        tbControl.Columns.Add("tooltipOri")
        tbControl.Columns.Add("text")
        tbControl.Columns.Add("tooltip")
        tbControl.Columns.Add("valid", GetType(Boolean))
        If Not ArrContextMenuStrip Is Nothing Then
            For Each cms As ContextMenuStrip In ArrContextMenuStrip
                For i As Integer = 0 To cms.Items.Count - 1
                    Dim obj = cms.Items(i)
                    ' The match is on the exact runtime type name, so separators, other ToolStrip
                    ' item kinds and subclasses of ToolStripMenuItem are not listed.
                    If obj.GetType.ToString = "System.Windows.Forms.ToolStripMenuItem" Then
                        Dim mn As ToolStripMenuItem = cms.Items(i)
                        Addrow(frmParent.Name, "ToolStripMenuItem", mn.Name, mn.Text, mn.ToolTipText, "", "", True)
                        ' Adds the item's drop-down items depth-first, directly after their
                        ' parent.
                        FindItemMenuChild(mn)
                    End If

                Next
            Next
        End If
        If Not ArrMenuStrip Is Nothing Then
            For Each mn As MenuStrip In ArrMenuStrip
                For i As Integer = 0 To mn.Items.Count - 1
                    Dim obj = mn.Items(i)
                    ' Same exact-type test as for context menus, so only plain ToolStripMenuItem
                    ' entries are collected.
                    If obj.GetType.ToString = "System.Windows.Forms.ToolStripMenuItem" Then
                        Dim ms As ToolStripMenuItem = mn.Items(i)
                        Addrow(frmParent.Name, "ToolStripMenuItem", ms.Name, ms.Text, ms.ToolTipText, "", "", True)
                        FindItemMenuChild(ms)
                    End If

                Next
            Next
        End If
        If Not arrExplorer Is Nothing Then
            For Each ar As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar In arrExplorer
                For Each grp As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup In ar.Groups
                    Dim tip = grp.ToolTipText
                    ' Explorer bar groups and items are identified by Key rather than Name, and
                    ' that key is what LoadLang and SAVE match on.
                    Addrow(frmParent.Name, "UltraExplorerBarGroup", grp.Key, grp.Text, tip, "", "", True)
                    For Each itm As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem In grp.Items
                        Addrow(frmParent.Name, "UltraExplorerBarItem", itm.Key, itm.Text, itm.ToolTipText, "", "", True)
                    Next
                Next
            Next
        End If
        If Not arrSDToolBar Is Nothing Then
            For Each ltb1 As TD.SandBar.ToolBar In arrSDToolBar
                For i As Integer = 0 To ltb1.Buttons.Count - 1
                    ' SandBar buttons get a name built from the toolbar name and the button's
                    ' index. For example, the third button of toolbar "tbMain" becomes
                    ' "tbMain_TD_SandBar_ButtonItem_2". Reordering buttons therefore changes which
                    ' stored row each button matches.
                    Dim tn As String = ltb1.Name & "_TD_SandBar_ButtonItem_" & i
                    Dim tt = ltb1.Buttons(i).ToolTipText
                    Addrow(frmParent.Name, "TD_SandBar_ButtonItem", tn, ltb1.Buttons(i).Text, tt, "", "", True)
                Next
            Next
        End If
        If Not arrToolbar Is Nothing Then
            For Each ltb1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager In arrToolbar
                ' Only this loop tolerates Nothing entries inside its array.
                If Not ltb1 Is Nothing Then
                    For Each tb As Infragistics.Win.UltraWinToolbars.RibbonTab In ltb1.Ribbon.Tabs
                        Addrow(frmParent.Name, "RibbonTab", tb.Key, tb.Caption, "", "", "", True)
                        For Each grp As Infragistics.Win.UltraWinToolbars.RibbonGroup In tb.Groups
                            ' The group name is the tab key joined to the group key by ";", for
                            ' example "Home;Clipboard". This keeps a group key that appears under
                            ' two tabs as two distinct names.
                            Addrow(frmParent.Name, "RibbonGroup", tb.Key & ";" & grp.Key, grp.Caption, "", "", "", True)
                        Next
                    Next
                    ' Every tool in the manager is listed by its Key with its shared caption. No
                    ' tooltip is collected for ribbon elements.
                    For i As Integer = 0 To ltb1.Tools.Count - 1
                        Addrow(frmParent.Name, "ToolBase", ltb1.Tools.Item(i).Key, ltb1.Tools.Item(i).SharedProps.Caption, "", "", "", True)
                    Next
                End If
            Next
        End If
        If Not arrUltraStatusBar Is Nothing Then
            For Each ltb1 As Infragistics.Win.UltraWinStatusBar.UltraStatusBar In arrUltraStatusBar
                For Each pn As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel In ltb1.Panels
                    Addrow(frmParent.Name, "UltraStatusPanel", pn.Key, pn.Text, pn.ToolTipText, "", "", True)
                Next
            Next
        End If
        ' The control tree is walked last, so its rows follow all menu and toolbar rows.
        FindAllControl(frmParent)
        tbControlOri = tbControl.Copy
        ' Binding the table raises Grid_InitializeLayout, which relies on the column names created
        ' above.
        Grid.DataSource = tbControl
    End Sub
    Private Sub FindItemMenuChild(ByVal it As ToolStripMenuItem)
        ' Leaf items end the recursion here.
        If it.DropDownItems Is Nothing OrElse it.DropDownItems.Count = 0 Then Return
        For i As Integer = 0 To it.DropDownItems.Count - 1
            Dim obj = it.DropDownItems(i)
            If obj.GetType.ToString = "System.Windows.Forms.ToolStripMenuItem" Then
                Dim mn As ToolStripMenuItem = it.DropDownItems(i)
                Addrow(frmParent.Name, "ToolStripMenuItem", mn.Name, mn.Text, mn.ToolTipText, "", "", True)
                FindItemMenuChild(mn)
            End If

        Next
    End Sub
    ''' <summary>
    ''' Every row starts with ID 0. LoadLang replaces the ID when the database already holds a
    ''' record for the same form and control name.
    ''' </summary>
    Private Sub Addrow(ByVal formname As String, ByVal type As String, ByVal name As String, ByVal textOri As String, ByVal tooltipOri As String, ByVal text As String, ByVal tooltip As String, ByVal valid As Boolean)
        Dim rowctl As DataRow = tbControl.NewRow()
        rowctl("ID") = 0
        rowctl("formname") = formname
        rowctl("type") = type
        rowctl("name") = name
        rowctl("textOri") = textOri
        rowctl("tooltipOri") = tooltipOri
        rowctl("text") = text
        rowctl("tooltip") = tooltip
        rowctl("valid") = valid
        tbControl.Rows.Add(rowctl)
    End Sub
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Only stores the supplied collections and form. Collection happens later, in FillControl,
    ''' which the Load handler calls if it has not already run.
    ''' </summary>
    Public Sub New(Optional ByVal AContextMenuStrip As ContextMenuStrip() = Nothing, Optional ByVal AMenuStrip As MenuStrip() = Nothing, Optional ByVal aToolbar As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager() = Nothing, Optional ByVal aExplorer As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar() = Nothing, Optional ByVal aUltraStatusBar As Infragistics.Win.UltraWinStatusBar.UltraStatusBar() = Nothing, Optional ByVal aToolTip As ToolTip() = Nothing, Optional ByVal frm As Form = Nothing, Optional ByVal aSDToolBar() As TD.SandBar.ToolBar = Nothing)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        arrSDToolBar = aSDToolBar
        arrToolTip = aToolTip
        ArrContextMenuStrip = AContextMenuStrip
        ArrMenuStrip = AMenuStrip
        arrToolbar = aToolbar
        arrExplorer = aExplorer
        arrUltraStatusBar = aUltraStatusBar
        frmParent = frm
    End Sub
    Private Sub FrmFormatLangForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.BackColor = m_sysColor
        Me.Text = Formtitle
        Me.Icon = My.Resources.TorbeVia_logo
        ' The guard lets a caller run FillControl before showing the form without the rows being
        ' collected twice.
        If tbControl Is Nothing Then
            FillControl()
        End If
        ' Lists the languages whose Valid flag is set, highest ID first. DisplayMember and
        ' ValueMember are set before DataSource, so SelectedValue is the language ID. Selecting an
        ' entry raises SelectedIndexChanged, which loads the stored data through LoadLang.
        Dim ds = clsLang.OpenDataSetAccess("Select * from tblLang where Valid=yes oRDER BY ID desc")
        If Not ds Is Nothing Then
            cmbLang.DisplayMember = "Name"
            cmbLang.ValueMember = "ID"
            cmbLang.DataSource = ds.Tables(0)
        End If
    End Sub
    ''' <summary>
    ''' Hands each top-level control to FindCtl, which handles that control's descendants itself.
    ''' </summary>
    Private Sub FindAllControl(ByVal frm As Form)
        Dim i As Integer
        For i = 0 To frm.Controls.Count - 1
            Dim ctrlName = frm.Controls(i).Name
            FindCtl(frm.Controls(i))
        Next i
    End Sub
    ''' <summary>
    ''' Classifies a control by its full runtime type name, and that name is stored in the type
    ''' column. The method then recurses into the control's children. Types with no extra code in a
    ''' Case still get a row, with an empty original caption.
    ''' </summary>
    Private Sub FindCtl(ByVal ctr As Control)
        Try
            Dim tName = ctr.Name
            Dim obj As Object = ctr
            tName = obj.GetType.ToString
            Dim textOri As String = ""
            Dim tooltipOri As String = ""
            Dim valid As Boolean = True
            ' The ToolTip component's text is read first. Only TabPage falls back to its own
            ' ToolTipText.
            If Not arrToolTip Is Nothing Then
                If arrToolTip.Length > 0 Then
                    tooltipOri = arrToolTip(0).GetToolTip(ctr)
                End If
            End If
            ' Panel, MenuStrip, UltraTree, toolbar dock areas, shared tab pages, UltraOptionSet
            ' and every type not listed set valid to False, so no row is added for them.
            Select Case tName
                Case "System.Windows.Forms.RadioButton"
                    Dim rd As RadioButton = ctr
                    textOri = rd.Text
                Case "System.Windows.Forms.ComboBox"
                Case "Infragistics.Win.UltraWinGrid.UltraCombo"
                Case "System.Windows.Forms.TextBox"
                Case "System.Windows.Forms.TabPage"
                    Dim tb As TabPage = ctr
                    textOri = tb.Text
                    ' A TabPage's own ToolTipText is used only when the ToolTip component returned
                    ' an empty string.
                    If tooltipOri = "" Then tooltipOri = tb.ToolTipText
                Case "System.Windows.Forms.TabControl"
                Case "System.Windows.Forms.Panel"
                    valid = False
                Case "System.Windows.Forms.MenuStrip"
                    valid = False
                Case "System.Windows.Forms.ContextMenuStrip"
                Case "System.Windows.Forms.Label"
                    Dim rd As Label = ctr
                    textOri = rd.Text
                Case "System.Windows.Forms.GroupBox"
                    Dim rd As GroupBox = ctr
                    textOri = rd.Text
                Case "System.Windows.Forms.DateTimePicker"
                Case "System.Windows.Forms.CheckBox"
                    Dim rd As CheckBox = ctr
                    textOri = rd.Text
                Case "Infragistics.Win.UltraWinEditors.UltraCheckEditor"
                    Dim rd As Infragistics.Win.UltraWinEditors.UltraCheckEditor = ctr
                    textOri = rd.Text
                Case "System.Windows.Forms.Button"
                    Dim rd As Button = ctr
                    textOri = rd.Text
                Case "Infragistics.Win.UltraWinTree.UltraTree"
                    valid = False
                Case "Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea"
                    valid = False
                Case "Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage"
                    valid = False
                Case "Infragistics.Win.UltraWinTabControl.UltraTabPageControl"
                Case "Infragistics.Win.UltraWinTabControl.UltraTabControl"
                    ' Adds one row per tab, keyed by the tab's Key. Because textOri and tooltipOri
                    ' keep the last tab's values, the row added below for the tab control itself
                    ' carries them too.
                    Dim tabb As Infragistics.Win.UltraWinTabControl.UltraTabControl = CType(ctr, Infragistics.Win.UltraWinTabControl.UltraTabControl)
                    For i As Integer = 0 To tabb.Tabs.Count - 1
                        textOri = tabb.Tabs(i).Text
                        tooltipOri = tabb.Tabs(i).ToolTipText
                        Addrow(frmParent.Name, tName, tabb.Tabs(i).Key, textOri, tooltipOri, "", "", True)
                    Next
                Case "Infragistics.Win.UltraWinStatusBar.UltraStatusBar"
                Case "Infragistics.Win.UltraWinGrid.UltraGrid"
                Case "Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar"
                Case "Infragistics.Win.UltraWinEditors.UltraNumericEditor"
                Case "Infragistics.Win.UltraWinEditors.UltraTextEditor"
                Case "Infragistics.Win.UltraWinEditors.UltraOptionSet"
                    valid = False
                Case "Infragistics.Win.Misc.UltraLabel"
                    Dim rd As Infragistics.Win.Misc.UltraLabel = ctr
                    textOri = rd.Text
                Case "Infragistics.Win.Misc.UltraGroupBox"
                    Dim rd As Infragistics.Win.Misc.UltraGroupBox = ctr
                    textOri = rd.Text
                Case "Infragistics.Win.Misc.UltraButton"
                    Dim rd As Infragistics.Win.Misc.UltraButton = ctr
                    textOri = rd.Text
                Case "System.Windows.Forms.LinkLabel"
                    Dim rd As LinkLabel = ctr
                    textOri = rd.Text
                Case Else
                    valid = False
            End Select
            ' If any step above throws, the Catch skips this control's row, but the child walk
            ' below still runs.
            If valid Then Addrow(frmParent.Name, tName, ctr.Name, textOri, tooltipOri, "", "", valid)
        Catch ex As Exception
        End Try
        ' Children are walked whatever valid is, so a Panel gets no row of its own while the
        ' controls inside it do.
        For i As Integer = 0 To ctr.Controls.Count - 1
            FindCtl(ctr.Controls(i))
        Next
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        SAVE()
    End Sub
    ''' <summary>
    ''' Only the text, tooltip and valid columns use CellSelect. Clicking any other column selects
    ''' the whole row, and Grid_KeyUp uses that same setting to decide where Enter starts editing.
    ''' </summary>
    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        e.Layout.Bands(0).Columns("ID").Hidden = True
        e.Layout.Bands(0).Columns("formname").Header.Caption = "Form Name"
        e.Layout.Bands(0).Columns("formname").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Bands(0).Columns("type").Header.Caption = "Control type"
        e.Layout.Bands(0).Columns("type").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Bands(0).Columns("name").Header.Caption = "Control Name"
        e.Layout.Bands(0).Columns("name").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Bands(0).Columns("textOri").Header.Caption = "Caption Origin"
        e.Layout.Bands(0).Columns("textOri").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Bands(0).Columns("tooltipOri").Header.Caption = "Tooltip Origin"
        e.Layout.Bands(0).Columns("tooltipOri").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Bands(0).Columns("text").Header.Caption = "Caption"
        e.Layout.Bands(0).Columns("text").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        e.Layout.Bands(0).Columns("tooltip").Header.Caption = "Tooltip"
        e.Layout.Bands(0).Columns("tooltip").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        e.Layout.Bands(0).Columns("valid").Header.Caption = "Select"
        e.Layout.Bands(0).Columns("valid").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
    End Sub
    ''' <summary>
    ''' Enter moves to the same column in the next row and wraps from the last row back to the
    ''' first.
    ''' </summary>
    Private Sub Grid_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyUp
        If e.KeyCode = Keys.Enter Then
            Dim Row As UltraGridRow
            Dim NextColumnKey As String
            Row = Grid.ActiveRow
            ' Exits when there is no active row, when it has index -1, or when no cell is active.
            If Row Is Nothing Then Exit Sub
            If Row.Index = -1 Then Exit Sub
            If Grid.ActiveCell Is Nothing Then Exit Sub
            NextColumnKey = Grid.ActiveCell.Column.Key.ToLower

            If Row.Index = Grid.Rows.Count - 1 Then
                Row = Grid.Rows(0)
            Else
                Row = Grid.Rows(Row.Index + 1)
            End If

            Row.Activated = True
            Row.Cells(NextColumnKey).Activate()
            ' Edit mode is entered only for CellSelect or Edit columns, which here are text,
            ' tooltip and valid.
            If Grid.DisplayLayout.Bands(0).Columns(NextColumnKey).CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect Or Grid.DisplayLayout.Bands(0).Columns(NextColumnKey).CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.Edit Then
                If Grid.ActiveCell.CanEnterEditMode Then
                    Grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode)
                    Row.Cells(NextColumnKey).IsInEditMode = True
                    Row.Cells(NextColumnKey).SelectAll()
                End If
            End If
        End If
    End Sub
    Private Sub cmbLang_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLang.SelectedIndexChanged
        ' SelectedValue is the language ID from tblLang, converted to Integer by the parameter.
        LoadLang(cmbLang.SelectedValue)
    End Sub

    ''' <summary>
    ''' Overlays database values onto the collected rows for the given language. Rows are matched on
    ''' form name and control name, and the grid is then rebound.
    ''' </summary>
    Private Sub LoadLang(ByVal Lang As Integer)
        If tbControl Is Nothing Then Exit Sub
        Dim tmp As New DataTable
        Dim sql As String = ""
        ' Translations are fetched only when Lang is not 1. Otherwise tmp stays an empty table and
        ' the text and tooltip cells are left untouched.
        If Lang <> 1 Then
            sql = "Select ctr.[ID], ctr.FormName,ctr.CtrName,l.Caption,l.Tooltip from tblFormControl ctr "
            sql = sql & " , tblMultiLang l  where ctr.[ID]=l.[ControlID] "
            ' Single quotes in names are doubled so they stay inside the SQL string literal. The
            ' same is done in every query below.
            sql = sql & " and ctr.[FormName]='" & frmParent.Name.Replace("'", "''") & "' and l.LangID=" & Lang.ToString
            tmp = clsLang.OpenDataSetAccess(sql).Tables(0)
        End If
        ' Reads every tblFormControl record for this form, giving its ID, Valid flag and stored
        ' original caption and tooltip.
        sql = "Select ctr.Valid, ctr.[ID],ctr.FormName,ctr.CtrName,ctr.Caption,ctr.Tooltip from tblFormControl ctr where ctr.[FormName]='" & frmParent.Name.Replace("'", "''") & "'"
        Dim ds = clsLang.OpenDataSetAccess(sql)
        If ds Is Nothing Then Exit Sub
        For Each rd As DataRow In tbControl.Rows
            If rd.RowState <> DataRowState.Deleted Then
                ' If several records share a form and control name, only the first one found is
                ' used.
                Dim rdfind = ds.Tables(0).Select("FormName='" & rd("formName").ToString.Replace("'", "''") & "' and CtrName='" & rd("Name").ToString.Replace("'", "''") & "'")
                If rdfind.Length > 0 Then
                    ' The stored ID, Valid flag, caption and tooltip overwrite the values read
                    ' from the live controls.
                    rd("ID") = rdfind(0)("ID")
                    rd("Valid") = rdfind(0)("Valid")
                    rd("textOri") = rdfind(0)("Caption")
                    rd("tooltipOri") = rdfind(0)("Tooltip")
                    ' The translated caption and tooltip are set when a translation exists.
                    ' Otherwise they are cleared.
                    If Lang <> 1 Then
                        ' Same name match, this time against the translations fetched for Lang.
                        rdfind = tmp.Select("FormName='" & rd("formName").ToString.Replace("'", "''") & "' and CtrName='" & rd("Name").ToString.Replace("'", "''") & "'")
                        If rdfind.Length > 0 Then
                            rd("Text") = IsNull(rdfind(0)("Caption"), "")
                            rd("Tooltip") = IsNull(rdfind(0)("Tooltip"), "")
                        Else
                            rd("Text") = ""
                            rd("Tooltip") = ""
                        End If
                    End If
                Else
                    ' A row with no record is reset to ID 0, so SAVE inserts it rather than
                    ' updating a record from another form.
                    rd("ID") = 0
                End If
            End If
        Next
        Grid.DataSource = tbControl
    End Sub
    ''' <summary>
    ''' Writes every grid row to the database in order, stopping at the first failure. Rows written
    ''' before a failure stay saved, because no transaction wraps the loop.
    ''' </summary>
    Private Sub SAVE()
        If cmbLang.SelectedValue Is Nothing Then
            ShowMsg("Select Language !", "")
            Exit Sub
        End If
        If Not Grid.ActiveRow Is Nothing Then
            ' Commits any cell still being edited into the bound DataTable before it is read.
            Grid.ActiveRow.Update()
        End If
        ' Grid.DataSource is tbControl, so new IDs assigned below are kept in the grid rows.
        Dim tbData As DataTable = Grid.DataSource
        Dim sql As String = ""
        Dim langid As Integer = cmbLang.SelectedValue
        For Each dr As DataRow In tbData.Rows
            If dr.RowState <> DataRowState.Deleted Then
                ' ID 0 means the row has no record yet and is inserted. Otherwise the record with
                ' that ID is updated.
                If dr("ID") = 0 Then
                    sql = "Insert into tblFormControl([FormName],[CtrName],[Caption],[Tooltip],[Valid])"
                    sql = sql & " values('" & dr("formName").ToString.Replace("'", "''") & "',"
                    sql = sql & " '" & dr("name").ToString.Replace("'", "''") & "',"
                    sql = sql & " '" & dr("textOri").ToString.Replace("'", "''") & "',"
                    ' The Boolean's ToString gives True or False, which Access SQL accepts as
                    ' Boolean literals.
                    sql = sql & " '" & dr("tooltipOri").ToString.Replace("'", "''") & "'," & dr("Valid").ToString & ")"
                Else
                    sql = "Update tblFormControl set "
                    sql = sql & " [FormName]='" & dr("formName").ToString.Replace("'", "''") & "',"
                    sql = sql & " [CtrName]='" & dr("name").ToString.Replace("'", "''") & "',"
                    sql = sql & " [Caption]='" & dr("textOri").ToString.Replace("'", "''") & "',"
                    sql = sql & " [Tooltip]='" & dr("tooltipOri").ToString.Replace("'", "''") & "',"
                    sql = sql & " [Valid]=" & dr("Valid").ToString & " where [ID]=" & dr("ID").ToString
                End If
                If clsLang.ExecuteSQLToAccess(sql) Then
                    If dr("ID") = 0 Then
                        ' The insert returns no key, so the new ID is looked up again by form and
                        ' control name. Storing it in the row makes later saves update rather than
                        ' insert again.
                        sql = "Select [ID] from  tblFormControl where "
                        sql = sql & " [FormName]='" & dr("formName").ToString.Replace("'", "''") & "' and "
                        sql = sql & " [CtrName]='" & dr("name").ToString.Replace("'", "''") & "'"
                        Dim ds = clsLang.OpenDataSetAccess(sql)
                        If ds.Tables(0).Rows.Count > 0 Then
                            dr("ID") = ds.Tables(0).Rows(0)("ID")
                        Else
                            ' Stops the whole save. Rows before this one, and this row's
                            ' tblFormControl insert, remain written.
                            ShowMsg("Don't get ID from tblFormControl", "")
                            Exit Sub
                        End If
                    End If
                    ' For any language ID other than 1, the control's translation is replaced by
                    ' deleting the existing tblMultiLang row and then inserting a new one.
                    If langid <> 1 Then
                        sql = "Delete from tblMultiLang where [ControlID]=" & dr("ID") & " and [LangID]=" & langid
                        Dim txt As String = ""
                        If Not IsDBNull(dr("text")) Then
                            txt = dr("text")
                        End If
                        ' An empty translated caption falls back to the original caption. The
                        ' tooltip has no such fallback and is saved as typed, possibly empty.
                        If txt = "" Then txt = dr("textOri")
                        If clsLang.ExecuteSQLToAccess(sql) Then
                            sql = "Insert into tblMultiLang([ControlID],[LangID],[Caption],[Tooltip])"
                            sql = sql & " values(" & dr("ID").ToString & ","
                            sql = sql & " " & langid.ToString & ","
                            sql = sql & " '" & txt.Replace("'", "''") & "',"
                            sql = sql & " '" & dr("tooltip").ToString.Replace("'", "''") & "')"
                            ' A failed insert shows the SQL and the loop continues, whereas a
                            ' failed delete stops the save.
                            If Not clsLang.ExecuteSQLToAccess(sql) Then ShowMsg(sql, "")
                        Else
                            ShowMsg(sql, "")
                            Exit Sub
                        End If
                    End If
                Else
                    ShowMsg("Save Error", "")
                    Exit Sub

                End If
            End If
        Next
        clsLang = New clsFormatLang
        ShowMsgInfo("Done !", "")
        ' Rebinds the same table so the grid shows the IDs assigned during the save.
        Grid.DataSource = tbData
    End Sub
End Class
