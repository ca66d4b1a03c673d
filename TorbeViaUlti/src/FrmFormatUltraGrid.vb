' Lets a user restyle another UltraGrid, the target passed to the constructor, through an editing
' grid on this form that lists one row per non-chaptered column of a chosen band. The constructor
' localises the captions and calls LoadBand, which fills the band picker; picking a band runs
' LoadInfoBand. LoadInfoBand reads that band's settings into the combos, the colour labels and a
' DataTable bound to the form's own Grid. Edits go back to the target at once: Grid_CellChange
' handles per-column values, and the combo, checkbox and label handlers handle band-wide or
' layout-wide ones. The fLoad flag stops that write-back while LoadInfoBand is filling controls.
' Button1 hands the target to ClsFormatUltraGrid to save, and TextMultiLang supplies every
' caption, reading a language table when iLang is not 1.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports System.IO
''' <summary>
''' GrChoose is the grid being formatted and receives every write. The form's own Grid only displays
''' the editing table that LoadInfoBand builds, with one row per target column.
''' </summary>
Public Class FrmFormatUltraGrid
    ''' <summary>
    ''' Form name passed unchanged as the first argument to SaveInfoFormatUltraGrid and
    ''' FormatGridFromDB. Nothing else here reads it.
    ''' </summary>
    Dim s_formName As String
    ''' <summary>
    ''' Stays False until LoadInfoBand finishes and is cleared again at its start. The row-sizing
    ''' and sort handlers exit while it is False, and CheckBox2 writes no colours. Pushing the
    ''' target's own values into those controls therefore never writes back. CmbAutoFitStyle's
    ''' handler does not check it, so on load it writes the value the layout already holds.
    ''' </summary>
    Dim fLoad As Boolean = False
    ''' <summary>
    ''' A value of 1 keeps the built-in Vietnamese text. Any other value makes TextMultiLang query
    ''' the language table and makes the Load handler read Font.txt. The parameterless constructor
    ''' leaves it at 0, which counts as not 1.
    ''' </summary>
    Dim iLang As Integer
    Dim GrChoose As Infragistics.Win.UltraWinGrid.UltraGrid
    ''' <summary>
    ''' Opening alternate-row back colour of the selected band. CheckBox2 writes it back to the
    ''' target.
    ''' </summary>
    Dim cl1 As Color
    ''' <summary>
    ''' Opening row back colour of the selected band. CheckBox2 writes it back with cl1.
    ''' </summary>
    Dim cl2 As Color
    ''' <summary>
    ''' Keyed by band index, each entry is {alternate colour, row colour} taken the first time
    ''' LoadInfoBand opens that band. Later loads reuse the stored pair, so colours picked through
    ''' lbr or lbh never replace the opening ones.
    ''' </summary>
    Dim clOpen As New System.Collections.Generic.Dictionary(Of Integer, Color())
    ''' <summary>
    ''' Starts as the visible state of the target's group-by box and becomes True once a filter
    ''' operator is edited. When True, Button1 rebinds the target and reapplies the saved format
    ''' after saving.
    ''' </summary>
    Dim fOrigin As Boolean = False
    ''' <summary>
    ''' Leaves GrChoose as Nothing and iLang as 0, so LoadBand exits at once and cmbBand stays
    ''' empty.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Order matters: the localised captions are set first, then LoadBand selects band 0, which
    ''' runs LoadInfoBand during construction, before the Load event.
    ''' </summary>
    Public Sub New(ByVal sFormName As String, ByVal Grid As Infragistics.Win.UltraWinGrid.UltraGrid, Optional ByVal Lang As Integer = 1)
        InitializeComponent()
        iLang = Lang
        GrChoose = Grid
        s_formName = sFormName
        ' Localisation runs only for a language other than 1. The designer's texts stay as they
        ' are otherwise.
        If iLang <> 1 Then
            ' Item order is fixed because LoadInfoBand and CmbAutoFitStyle_SelectedIndexChanged
            ' both map 0 to ExtendLastColumn, 1 to None and 2 to ResizeAllColumns.
            CmbAutoFitStyle.Items(0) = TextMultiLang("Tự động cột sau cùng", 1505)
            CmbAutoFitStyle.Items(1) = TextMultiLang("Không tự động", 1507)
            CmbAutoFitStyle.Items(2) = TextMultiLang("Tự động tất cả cột", 1506)

            ' Positions must keep meaning 0 auto, 1 Default, 2 Fixed, 3 Free, which is the mapping
            ' used by LoadInfoBand and CmbRowSizing_SelectedIndexChanged.
            CmbRowSizing.Items(0) = TextMultiLang("Tự động", 1503)
            CmbRowSizing.Items(1) = TextMultiLang("Mặc định", 605)
            CmbRowSizing.Items(2) = TextMultiLang("Cố định", 1504)
            CmbRowSizing.Items(3) = TextMultiLang("Tùy chọn", 683)

            Label3.Text = TextMultiLang("Nhóm", 1524)
            Label4.Text = TextMultiLang("Cột cấn sắp xếp", 1525)
            Label5.Text = TextMultiLang("Sắp xếp", 1526)
            lbr.Text = TextMultiLang("Mầu nền", 1527)
            lbh.Text = TextMultiLang("Mầu Phân biệt dòng", 1528)
            Label1.Text = TextMultiLang("Chiều cao dòng", 1529)
            Label2.Text = TextMultiLang("Tự động kích thướt cột", 1530)
            chGroupbyBox.Text = TextMultiLang("Nhóm cột/ không", 1531)
            Button1.Text = TextMultiLang("Lưu", 1498)

            CheckBox2.Text = TextMultiLang("Mặc đinh/ Tùy chọn", 1532)
            CheckBox1.Text = TextMultiLang("Tất cả/ cột hiển thị", 1533)
        End If
        LoadBand()
        ' These capture the opening alternate-row and row colours of the band picked by LoadBand,
        ' which is band 0. LoadInfoBand keeps the opening colours of each band it loads, and
        ' CheckBox2 writes back those of the selected band. Grid here is the constructor parameter,
        ' which shadows the form's own Grid, so this reads the target grid.
        If cmbBand.SelectedIndex >= 0 Then
            cl1 = Grid.DisplayLayout.Bands(cmbBand.SelectedIndex).Override.RowAlternateAppearance.BackColor
            cl2 = Grid.DisplayLayout.Bands(cmbBand.SelectedIndex).Override.RowAppearance.BackColor
        End If
    End Sub
    Private Sub FrmFormatUltraGrid_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub
    ''' <summary>
    ''' Escape closes the form. F12 toggles the tblColName column of the editing grid, which
    ''' LoadInfoBand hides, so the raw column keys can be shown or hidden.
    ''' </summary>
    Private Sub FrmFormatUltraGrid_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        ElseIf e.KeyCode = Keys.F12 Then
            Grid.DisplayLayout.Bands(0).Columns("tblColName").Hidden = Not Grid.DisplayLayout.Bands(0).Columns("tblColName").Hidden
        End If
    End Sub
    ''' <summary>
    ''' Each combo item is the band's own index, so cmbBand.SelectedIndex is used directly as the
    ''' band index everywhere in this form.
    ''' </summary>
    Private Sub LoadBand()
        cmbBand.Items.Clear()
        ' With no target or no data source the combo stays empty with index -1. LoadInfoBand never
        ' runs, and fLoad stays False.
        If GrChoose Is Nothing Then Exit Sub
        If GrChoose.DataSource Is Nothing Then Exit Sub
        For i As Integer = 0 To GrChoose.DisplayLayout.Bands.Count - 1
            cmbBand.Items.Add(i)
        Next
        ' Setting the index raises cmbBand_SelectedIndexChanged, which loads band 0.
        If cmbBand.Items.Count > 0 Then cmbBand.SelectedIndex = 0
        ' A single band needs no choice, so the picker and its label are hidden. With three bands,
        ' items 0, 1 and 2 stay visible.
        If cmbBand.Items.Count = 1 Then
            cmbBand.Visible = False
            Label3.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the whole editing view for one band of the target, and it also writes alignment,
    ''' format and filter defaults into that band. The steps are: colours, row sizing and auto-fit;
    ''' then a DataTable row per column bound to Grid; then colour cells, value lists, captions and
    ''' positions; and last the sort combos. fLoad is reset to True only at the end.
    ''' </summary>
    Private Sub LoadInfoBand(ByVal ind As Integer)
        If GrChoose.DataSource Is Nothing Then Exit Sub
        ' Cleared before any control is set, so the SelectedIndex changes below cannot write back
        ' to the target.
        fLoad = False
        lbr.BackColor = GrChoose.DisplayLayout.Bands(ind).Override.RowAppearance.BackColor
        lbh.BackColor = GrChoose.DisplayLayout.Bands(ind).Override.RowAlternateAppearance.BackColor
        ' First opening of a band stores its pair; later openings keep the stored pair. Say band 0
        ' opens white and grey and lbr then sets yellow. Switching to band 1 and back leaves
        ' clOpen(0), cl1 and cl2 at white and grey.
        If Not clOpen.ContainsKey(ind) Then clOpen(ind) = New Color() {lbh.BackColor, lbr.BackColor}
        cl1 = clOpen(ind)(0)
        cl2 = clOpen(ind)(1)
        ' This mapping is many-to-one: AutoFixed and AutoFree both show as 0, and Free and Sync
        ' both show as 3. CmbRowSizing_SelectedIndexChanged does nothing while fLoad is False,
        ' so the band keeps its own value when it is opened here.
        Select Case GrChoose.DisplayLayout.Bands(ind).Override.RowSizing
            Case RowSizing.AutoFixed
                Me.CmbRowSizing.SelectedIndex = 0
            Case RowSizing.AutoFree
                Me.CmbRowSizing.SelectedIndex = 0
            Case RowSizing.Default
                CmbRowSizing.SelectedIndex = 1
            Case RowSizing.Fixed
                CmbRowSizing.SelectedIndex = 2
            Case RowSizing.Free
                CmbRowSizing.SelectedIndex = 3
            Case RowSizing.Sync
                CmbRowSizing.SelectedIndex = 3
        End Select
        ' AutoFitStyle belongs to the whole layout, not the band, so every band shows the same
        ' choice. A value outside these three leaves the combo where it was.
        Select Case GrChoose.DisplayLayout.AutoFitStyle
            Case AutoFitStyle.ExtendLastColumn
                Me.CmbAutoFitStyle.SelectedIndex = 0
            Case AutoFitStyle.None
                Me.CmbAutoFitStyle.SelectedIndex = 1
            Case AutoFitStyle.ResizeAllColumns
                Me.CmbAutoFitStyle.SelectedIndex = 2
        End Select

        If Not GrChoose.DataSource Is Nothing Then
            '----------- THIET LAP DATA TABLE -----------
            Dim tb As New DataTable
            tb.Columns.Add("tblColName", GetType(String))
            tb.Columns.Add("IsView", GetType(Boolean))
            tb.Columns.Add("title", GetType(String))
            tb.Columns.Add("formatCell", GetType(String))
            tb.Columns.Add("CellMultiLine", GetType(Integer))
            '--------
            tb.Columns.Add("VtitAlign", GetType(Integer))
            tb.Columns.Add("HtitAlign", GetType(Integer))

            tb.Columns.Add("VtextAlign", GetType(Integer))
            tb.Columns.Add("HtextAlign", GetType(Integer))

            tb.Columns.Add("width", GetType(Integer))
            tb.Columns.Add("positionCol", GetType(Integer))
            tb.Columns.Add("Color", GetType(String))
            tb.Columns.Add("typesum", GetType(Integer))
            '------------------
            tb.Columns.Add("FilterOperatorDefaultValue", GetType(Integer))
            tb.Columns.Add("CellClickAction", GetType(Integer))
            tb.Columns.Add("TabStop", GetType(Boolean))

            Dim dr As DataRow
            ' Index 0 is always None, and the keys follow in band order. AddSort treats the text
            ' None as clearing the sort.
            cboColSort.Items.Clear()
            cboColSort.Items.Add("None")
            For i As Integer = 0 To GrChoose.DisplayLayout.Bands(ind).Columns.Count - 1
                ' Chaptered columns, which carry child-band data, get neither a table row nor a
                ' sort entry.
                If Not GrChoose.DisplayLayout.Bands(ind).Columns(i).IsChaptered Then
                    cboColSort.Items.Add(GrChoose.DisplayLayout.Bands(ind).Columns(i).Key)
                    dr = tb.NewRow
                    dr("tblColName") = GrChoose.DisplayLayout.Bands(ind).Columns(i).Key.Trim()
                    ' IsView is the inverse of Hidden. A group-by column is always listed as
                    ' shown, even when hidden.
                    dr("IsView") = (Not GrChoose.DisplayLayout.Bands(ind).Columns(i).Hidden)
                    dr("title") = GrChoose.DisplayLayout.Bands(ind).Columns(i).Header.Caption
                    dr("CellMultiLine") = GrChoose.DisplayLayout.Bands(ind).Columns(i).CellMultiLine
                    If GrChoose.DisplayLayout.Bands(ind).Columns(i).IsGroupByColumn Then
                        dr("IsView") = True
                    End If
                    dr("CellClickAction") = GrChoose.DisplayLayout.Bands(ind).Columns(i).CellClickAction
                    dr("TabStop") = GrChoose.DisplayLayout.Bands(ind).Columns(i).TabStop

                    ' These lines change the target itself, not just the listing. Every listed
                    ' column gets middle vertical alignment, and the data type then picks
                    ' horizontal alignment and a default Format, used only when Format is empty. A
                    ' Decimal column with no format gets #,##0.####, so 1234.5 shows as 1,234.5. A
                    ' DateTime column gets dd/MM/yyyy.
                    GrChoose.DisplayLayout.Bands(ind).Columns(i).Header.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
                    GrChoose.DisplayLayout.Bands(ind).Columns(i).CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
                    Select Case GrChoose.DisplayLayout.Bands(ind).Columns(i).DataType.FullName
                        Case "System.Int64", "System.Int16", "System.Int32", "System.Double", "System.Single", "System.Decimal" 'So
                            GrChoose.DisplayLayout.Bands(ind).Columns(i).Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
                            GrChoose.DisplayLayout.Bands(ind).Columns(i).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                            If GrChoose.DisplayLayout.Bands(ind).Columns(i).Format = "" Then
                                GrChoose.DisplayLayout.Bands(ind).Columns(i).Format = "#,##0.####"
                            End If
                        Case "System.Boolean" 'logic
                            GrChoose.DisplayLayout.Bands(ind).Columns(i).Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
                            GrChoose.DisplayLayout.Bands(ind).Columns(i).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                        Case "System.String"
                            ' String columns always get Contains as their default filter operator,
                            ' replacing any earlier setting.
                            GrChoose.DisplayLayout.Bands(ind).Columns(i).FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
                        Case "System.DateTime"
                            GrChoose.DisplayLayout.Bands(ind).Columns(i).Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
                            GrChoose.DisplayLayout.Bands(ind).Columns(i).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                            If GrChoose.DisplayLayout.Bands(ind).Columns(i).Format = "" Then
                                GrChoose.DisplayLayout.Bands(ind).Columns(i).Format = "dd/MM/yyyy"
                            End If
                        Case "System.Byte[]"
                            GrChoose.DisplayLayout.Bands(ind).Columns(i).Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
                            GrChoose.DisplayLayout.Bands(ind).Columns(i).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                    End Select
                    ' Read after the defaults above, so the row shows the values the target now
                    ' holds.
                    dr("FilterOperatorDefaultValue") = GrChoose.DisplayLayout.Bands(ind).Columns(i).FilterOperatorDefaultValue
                    dr("formatCell") = GrChoose.DisplayLayout.Bands(ind).Columns(i).Format
                    dr("VtitAlign") = GrChoose.DisplayLayout.Bands(ind).Columns(i).Header.Appearance.TextVAlign
                    dr("HtitAlign") = GrChoose.DisplayLayout.Bands(ind).Columns(i).Header.Appearance.TextHAlign

                    dr("VtextAlign") = GrChoose.DisplayLayout.Bands(ind).Columns(i).CellAppearance.TextVAlign
                    dr("HtextAlign") = GrChoose.DisplayLayout.Bands(ind).Columns(i).CellAppearance.TextHAlign
                    ' Left empty because the colour is carried only by the cell's back colour,
                    ' which the pass after binding sets.
                    dr("Color") = ""
                    dr("width") = GrChoose.DisplayLayout.Bands(ind).Columns(i).Width
                    dr("positionCol") = GrChoose.DisplayLayout.Bands(ind).Columns(i).Header.VisiblePosition
                    ' The DataTable resolves TypeSum to the typesum column because its column-name
                    ' lookup ignores case here. The code is 0 for no summary, 1 for a Sum, and 2
                    ' for any other summary type. The first summary whose trimmed, lower-cased
                    ' source key matches decides.
                    dr("TypeSum") = 0
                    If Not GrChoose.DisplayLayout.Bands(ind).Summaries Is Nothing Then
                        For j As Integer = 0 To GrChoose.DisplayLayout.Bands(ind).Summaries.Count - 1
                            If GrChoose.DisplayLayout.Bands(ind).Summaries(j).SourceColumn.Key.ToLower.Trim = GrChoose.DisplayLayout.Bands(ind).Columns(i).Key.ToLower.Trim Then
                                If GrChoose.DisplayLayout.Bands(ind).Summaries(j).SummaryType = SummaryType.Sum Then
                                    dr("TypeSum") = 1
                                Else
                                    dr("TypeSum") = 2
                                End If
                                Exit For
                            End If
                        Next
                    End If
                    tb.Rows.Add(dr)
                    dr = Nothing
                End If
            Next
            ' Sorting the view by positionCol lists the rows in the target's visible column order
            ' before the table is bound to Grid.
            tb.DefaultView.Sort = "positionCol asc"
            Grid.DataSource = tb
            tb = Nothing

            ' Second pass after binding. For each target column visible in the layout, it finds
            ' the row with the same trimmed, lower-cased name and copies the column's
            ' CellAppearance.BackColor into that row's Color cell.
            For i As Integer = 0 To GrChoose.DisplayLayout.Bands(ind).Columns.Count - 1
                If GrChoose.DisplayLayout.Bands(ind).Columns(i).IsVisibleInLayout Then
                    Dim rw As Infragistics.Win.UltraWinGrid.UltraGridRow
                    Dim itr As Infragistics.Win.UltraWinGrid.RowEnumerator = Grid.Rows.GetEnumerator
                    While itr.MoveNext
                        rw = itr.Current
                        If GrChoose.DisplayLayout.Bands(ind).Columns(i).Key.Trim.ToLower = (rw.Cells("tblColName").Value).ToString.Trim.ToLower Then
                            rw.Cells("Color").Appearance.BackColor = GrChoose.DisplayLayout.Bands(ind).Columns(i).CellAppearance.BackColor
                            Exit While
                        End If
                    End While
                End If
            Next

            Dim vlist As ValueList
            '---- Load Data into valuelist ----
            vlist = New ValueList
            ' Codes 0 to 4 are displayed by name. The CellClickAction column stores the target's
            ' enum as a number, and Grid_CellChange assigns the chosen number straight back.
            vlist.ValueListItems.Add(0, "Default")
            vlist.ValueListItems.Add(1, "Edit")
            vlist.ValueListItems.Add(2, "RowSelect")
            vlist.ValueListItems.Add(3, "CellSelect")
            vlist.ValueListItems.Add(4, "EditAndSelectText")

            Grid.DisplayLayout.Bands(0).Columns("CellClickAction").ValueList = vlist
            vlist = Nothing

            '---- Load Data into valuelist ----
            vlist = New ValueList
            ' Each value is the enum cast to Integer, the same form in which LoadInfoBand stored
            ' FilterOperatorDefaultValue, so each stored number shows by its name.
            vlist.ValueListItems.Add(CInt(FilterOperatorDefaultValue.Contains), "Contains")
            vlist.ValueListItems.Add(CInt(FilterOperatorDefaultValue.Default), "Default")
            vlist.ValueListItems.Add(CInt(FilterOperatorDefaultValue.DoesNotContain), "Does Not Contain")
            vlist.ValueListItems.Add(CInt(FilterOperatorDefaultValue.DoesNotEndWith), "Does Not End With")
            vlist.ValueListItems.Add(CInt(FilterOperatorDefaultValue.DoesNotMatch), "Does Not Match")
            vlist.ValueListItems.Add(CInt(FilterOperatorDefaultValue.DoesNotStartWith), "Does Not Start With")
            vlist.ValueListItems.Add(CInt(FilterOperatorDefaultValue.EndsWith), "Ends With")
            vlist.ValueListItems.Add(CInt(FilterOperatorDefaultValue.GreaterThan), "Greater Than")
            vlist.ValueListItems.Add(CInt(FilterOperatorDefaultValue.GreaterThanOrEqualTo), "Greater Than Or Equal To")
            vlist.ValueListItems.Add(CInt(FilterOperatorDefaultValue.LessThan), "Less Than")
            vlist.ValueListItems.Add(CInt(FilterOperatorDefaultValue.LessThanOrEqualTo), "Less Than Or Equal To")
            vlist.ValueListItems.Add(CInt(FilterOperatorDefaultValue.[Like]), "Like ")
            vlist.ValueListItems.Add(CInt(FilterOperatorDefaultValue.Match), "Match")
            vlist.ValueListItems.Add(CInt(FilterOperatorDefaultValue.NotEquals), "Not Equals")
            vlist.ValueListItems.Add(CInt(FilterOperatorDefaultValue.NotLike), "Not Like")
            vlist.ValueListItems.Add(CInt(FilterOperatorDefaultValue.StartsWith), "Starts With")

            Grid.DisplayLayout.Bands(0).Columns("FilterOperatorDefaultValue").ValueList = vlist
            vlist = Nothing

            Dim vlistVTitAlign As ValueList = New ValueList
            ' Codes 0 to 3 match the range that Grid_CellChange accepts for alignment edits. Any
            ' other number is written as 0.
            vlistVTitAlign.ValueListItems.Add(0, TextMultiLang("Mặc định", 605))
            vlistVTitAlign.ValueListItems.Add(1, TextMultiLang("Bên Trên", 1508))
            vlistVTitAlign.ValueListItems.Add(2, TextMultiLang("Giữa", 1509))
            vlistVTitAlign.ValueListItems.Add(3, TextMultiLang("Bên Dưới", 1510))
            Grid.DisplayLayout.Bands(0).Columns("VtitAlign").ValueList = vlistVTitAlign
            vlistVTitAlign = Nothing
            '----------------------------------------------
            Dim vlistHTitAlign As ValueList = New ValueList
            vlistHTitAlign.DropDownListAlignment = Infragistics.Win.DropDownListAlignment.Left
            vlistHTitAlign.ValueListItems.Add(0, TextMultiLang("Mặc định", 605))
            vlistHTitAlign.ValueListItems.Add(1, TextMultiLang("Bên Trái", 1511))
            vlistHTitAlign.ValueListItems.Add(2, TextMultiLang("Giữa", 1509))
            vlistHTitAlign.ValueListItems.Add(3, TextMultiLang("Bên Phải", 1512))
            Grid.DisplayLayout.Bands(0).Columns("HtitAlign").ValueList = vlistHTitAlign
            vlistHTitAlign = Nothing
            '----------------------------------------------
            Dim vlistVDataAlign As ValueList = New ValueList
            vlistVDataAlign.ValueListItems.Add(0, TextMultiLang("Mặc định", 605))
            vlistVDataAlign.ValueListItems.Add(1, TextMultiLang("Bên Trên", 1508))
            vlistVDataAlign.ValueListItems.Add(2, TextMultiLang("Giữa", 1509))
            vlistVDataAlign.ValueListItems.Add(3, TextMultiLang("Bên Dưới", 1510))
            Grid.DisplayLayout.Bands(0).Columns("VtextAlign").ValueList = vlistVDataAlign
            vlistVDataAlign = Nothing
            '----------------------------------------------
            Dim vlistHDataAlign As ValueList = New ValueList
            vlistHDataAlign.ValueListItems.Add(0, TextMultiLang("Mặc định", 605))
            vlistHDataAlign.ValueListItems.Add(1, TextMultiLang("Bên Trái", 1511))
            vlistHDataAlign.ValueListItems.Add(2, TextMultiLang("Giữa", 1509))
            vlistHDataAlign.ValueListItems.Add(3, TextMultiLang("Bên Phải", 1512))
            Grid.DisplayLayout.Bands(0).Columns("HtextAlign").ValueList = vlistHDataAlign
            vlistHDataAlign = Nothing
            '----------------------------------------------
            Dim vlistMultilane As ValueList = New ValueList
            ' Values follow DefaultableBoolean, where True is 1 and False is 2, so a choice casts
            ' directly in Grid_CellChange.
            vlistMultilane.ValueListItems.Add(0, TextMultiLang("Mặc định", 605))
            vlistMultilane.ValueListItems.Add(2, "False")
            vlistMultilane.ValueListItems.Add(1, "True")
            Grid.DisplayLayout.Bands(0).Columns("CellMultiLine").ValueList = vlistMultilane
            vlistMultilane = Nothing
            Dim vlisttypesum As ValueList = New ValueList
            ' Same codes as TypeSum: 0 removes the summary, 1 adds a Sum, 2 adds a Count.
            vlisttypesum.ValueListItems.Add(0, "None")
            vlisttypesum.ValueListItems.Add(1, "Sum")
            vlisttypesum.ValueListItems.Add(2, "Count")
            Grid.DisplayLayout.Bands(0).Columns("typesum").ValueList = vlisttypesum
            vlisttypesum = Nothing

            ' Name, alignment and colour cells select on click. The colour is edited only by
            ' double-click through Grid_DoubleClick. Title and format enter editing with their
            ' text selected.
            Grid.DisplayLayout.Bands(0).Columns("tblColName").CellClickAction = CellClickAction.RowSelect
            Grid.DisplayLayout.Bands(0).Columns("HtextAlign").CellClickAction = CellClickAction.CellSelect
            Grid.DisplayLayout.Bands(0).Columns("VtextAlign").CellClickAction = CellClickAction.CellSelect

            Grid.DisplayLayout.Bands(0).Columns("HtitAlign").CellClickAction = CellClickAction.CellSelect
            Grid.DisplayLayout.Bands(0).Columns("VtitAlign").CellClickAction = CellClickAction.CellSelect

            Grid.DisplayLayout.Bands(0).Columns("Color").CellClickAction = CellClickAction.CellSelect

            Grid.DisplayLayout.Bands(0).Columns("title").CellClickAction = CellClickAction.EditAndSelectText
            Grid.DisplayLayout.Bands(0).Columns("formatCell").CellClickAction = CellClickAction.EditAndSelectText

            ' The key column is hidden but still present, because Grid_CellChange and the colour
            ' handlers look up target columns by its value. F12 shows it.
            Grid.DisplayLayout.Bands(0).Columns("tblColName").Header.Caption = TextMultiLang("Tên cột dữ liệu", 1512)
            Grid.DisplayLayout.Bands(0).Columns("tblColName").Hidden = True

            Grid.DisplayLayout.Bands(0).Columns("IsView").Header.Caption = TextMultiLang("Hiển thị", 1523)
            Grid.DisplayLayout.Bands(0).Columns("title").Header.Caption = TextMultiLang("Tựa đề", 1522)
            Grid.DisplayLayout.Bands(0).Columns("formatCell").Header.Caption = TextMultiLang("Định dạng dữ liệu", 1521)
            Grid.DisplayLayout.Bands(0).Columns("VtitAlign").Header.Caption = TextMultiLang("Canh trên tiêu đề", 1520)
            Grid.DisplayLayout.Bands(0).Columns("HtitAlign").Header.Caption = TextMultiLang("Canh trái tiêu đề", 1519)

            Grid.DisplayLayout.Bands(0).Columns("VtextAlign").Header.Caption = TextMultiLang("Canh trên dữ liệu", 1518)
            Grid.DisplayLayout.Bands(0).Columns("HtextAlign").Header.Caption = TextMultiLang("Canh trái dữ liệu", 1517)

            Grid.DisplayLayout.Bands(0).Columns("width").Header.Caption = TextMultiLang("Kích thước", 1516)
            Grid.DisplayLayout.Bands(0).Columns("width").CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Grid.DisplayLayout.Bands(0).Columns("width").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

            Grid.DisplayLayout.Bands(0).Columns("positionCol").Header.Caption = TextMultiLang("Vị trí", 791)
            Grid.DisplayLayout.Bands(0).Columns("positionCol").CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Grid.DisplayLayout.Bands(0).Columns("positionCol").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

            Grid.DisplayLayout.Bands(0).Columns("typesum").Header.Caption = TextMultiLang("Phương thức tổng hợp", 1514)
            Grid.DisplayLayout.Bands(0).Columns("typesum").CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Grid.DisplayLayout.Bands(0).Columns("typesum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

            Grid.DisplayLayout.Bands(0).Columns("FilterOperatorDefaultValue").Header.Caption = TextMultiLang("Phương thức lọc", 1513)
            Grid.DisplayLayout.Bands(0).Columns("FilterOperatorDefaultValue").CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Grid.DisplayLayout.Bands(0).Columns("FilterOperatorDefaultValue").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

            Grid.DisplayLayout.Bands(0).Columns("CellClickAction").Header.Caption = TextMultiLang("CellClickAction", 1515)
            Grid.DisplayLayout.Bands(0).Columns("CellClickAction").CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Grid.DisplayLayout.Bands(0).Columns("CellClickAction").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

            '---------------------------------
            Dim VisiblePosition As Integer
            ' Fixes the editing grid's column order: positionCol at 0, then name, IsView, title,
            ' format, the two horizontal aligns, the two vertical aligns, typesum, filter operator
            ' and click action, with width last at 12. CellMultiLine and TabStop are not
            ' positioned here.
            VisiblePosition = 0
            Grid.DisplayLayout.Bands(0).Columns("positionCol").Header.VisiblePosition = VisiblePosition
            VisiblePosition = VisiblePosition + 1

            Grid.DisplayLayout.Bands(0).Columns("tblColName").Header.VisiblePosition = VisiblePosition
            VisiblePosition = VisiblePosition + 1
            Grid.DisplayLayout.Bands(0).Columns("IsView").Header.VisiblePosition = VisiblePosition
            VisiblePosition = VisiblePosition + 1
            Grid.DisplayLayout.Bands(0).Columns("title").Header.VisiblePosition = VisiblePosition
            VisiblePosition = VisiblePosition + 1
            Grid.DisplayLayout.Bands(0).Columns("formatCell").Header.VisiblePosition = VisiblePosition
            VisiblePosition = VisiblePosition + 1

            Grid.DisplayLayout.Bands(0).Columns("HtitAlign").Header.VisiblePosition = VisiblePosition
            VisiblePosition = VisiblePosition + 1
            Grid.DisplayLayout.Bands(0).Columns("HtextAlign").Header.VisiblePosition = VisiblePosition
            VisiblePosition = VisiblePosition + 1

            Grid.DisplayLayout.Bands(0).Columns("VtitAlign").Header.VisiblePosition = VisiblePosition
            VisiblePosition = VisiblePosition + 1
            Grid.DisplayLayout.Bands(0).Columns("VtextAlign").Header.VisiblePosition = VisiblePosition
            VisiblePosition = VisiblePosition + 1

            Grid.DisplayLayout.Bands(0).Columns("typesum").Header.VisiblePosition = VisiblePosition
            VisiblePosition = VisiblePosition + 1
            Grid.DisplayLayout.Bands(0).Columns("FilterOperatorDefaultValue").Header.VisiblePosition = VisiblePosition
            VisiblePosition = VisiblePosition + 1
            Grid.DisplayLayout.Bands(0).Columns("CellClickAction").Header.VisiblePosition = VisiblePosition
            VisiblePosition = VisiblePosition + 1
            Grid.DisplayLayout.Bands(0).Columns("width").Header.VisiblePosition = VisiblePosition
        End If
        '----------------------------------
        If cboColSort.Items.Count > 0 Then cboColSort.SelectedIndex = 0
        '-------------------------------------

        If GrChoose.DisplayLayout.Bands(ind).SortedColumns.Count > 0 Then
            ' With several sorted columns, each pass overwrites both combos, so the last one shown
            ' wins. fLoad is still False, so AddSort does not run.
            Dim KeyA As String
            KeyA = ""
            With GrChoose.DisplayLayout.Bands(ind).SortedColumns
                For Each oColumn As UltraGridColumn In .All
                    KeyA = oColumn.Key
                    cboColSort.Text = KeyA
                    If oColumn.SortIndicator = SortIndicator.Ascending Then
                        cboTypeSort.SelectedIndex = 0
                    Else
                        cboTypeSort.SelectedIndex = 1
                    End If

                Next oColumn
            End With
        End If
        ' Reached only after a full load. The early exit for a missing data source leaves fLoad as
        ' it was.
        fLoad = True
    End Sub
    ''' <summary>
    ''' Runs after the constructor has already loaded band 0.
    ''' </summary>
    Private Sub FrmFormatUltraGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Load font  Alardo
        If iLang <> 1 Then
            ' Font.txt, read from the current directory, holds a font name on its first line and a
            ' size in points on its second. A file with a name and 9.75 gives the form that font
            ' at 9.75 pt. A blank name or a non-numeric size keeps the designer font.
            If File.Exists("Font.txt") Then
                Dim str() As String = File.ReadAllLines("Font.txt")
                If str.Length >= 2 Then
                    Dim FName As String = str(0)
                    Dim FSize As String = str(1)
                    If FName <> "" AndAlso (IsNumeric(FSize)) Then
                        Me.Font = New Font(FName, CDbl(FSize), FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                    End If
                End If
            End If

        End If

        ' The grid setup below runs only when CheckDemofromBeginUsing returns True.
        If CheckDemofromBeginUsing() Then
            If Not GrChoose Is Nothing Then
                ' Makes typing into a clicked cell the default for the editing grid. The
                ' per-column actions set in LoadInfoBand override it where given.
                Grid.DisplayLayout.Override.CellClickAction = CellClickAction.EditAndSelectText
                ' Setting Checked raises chGroupbyBox_CheckedChanged, which writes the same
                ' visibility back to the target.
                chGroupbyBox.Checked = Not GrChoose.DisplayLayout.GroupByBox.Hidden
                fOrigin = Not GrChoose.DisplayLayout.GroupByBox.Hidden
            End If
        End If
    End Sub
    ''' <summary>
    ''' Keeps rows whose column name starts with the trimmed search text. Typing O'k* gives the
    ''' filter tblColName like 'O''k[*]%'. This filter replaces CheckBox1's IsView filter, because
    ''' both assign the same RowFilter and the last assignment wins.
    ''' </summary>
    Private Sub txtFind_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFind.TextChanged
        Dim tb As DataTable = Grid.DataSource
        If tb Is Nothing Then Exit Sub
        If txtFind.Text <> "" Then
            tb.DefaultView.RowFilter = "tblColName like '" & EscapeLikeValue(txtFind.Text.Trim) & "%'"
        Else
            tb.DefaultView.RowFilter = ""
        End If
        ' Reassigning the data source refreshes the editing grid with the filtered view.
        Grid.DataSource = tb
        tb = Nothing
    End Sub

    ''' <summary>
    ''' Escapes text for a DataView LIKE pattern. The wildcards and brackets *, %, [ and ] are
    ''' wrapped in brackets so they match literally, and a quote is doubled to stay inside the
    ''' string literal. For example, 50%] becomes 50[%][].
    ''' </summary>
    Private Function EscapeLikeValue(ByVal s As String) As String
        Dim sb As New System.Text.StringBuilder
        For Each ch As Char In s
            Select Case ch
                Case "*"c, "%"c, "["c, "]"c
                    sb.Append("[").Append(ch).Append("]")
                Case "'"c
                    sb.Append("''")
                Case Else
                    sb.Append(ch)
            End Select
        Next
        Return sb.ToString
    End Function

    ''' <summary>
    ''' Unchecked shows only rows whose IsView is true, and checked shows every row. Either choice
    ''' replaces any txtFind filter.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Dim tb As DataTable = Grid.DataSource
        If tb Is Nothing Then Exit Sub
        If CheckBox1.Checked = False Then
            tb.DefaultView.RowFilter = "IsView=true"
        Else
            tb.DefaultView.RowFilter = ""
        End If
        Grid.DataSource = tb
        tb = Nothing
    End Sub

    ''' <summary>
    ''' Copies one edited cell of the editing grid onto the matching column of the target band
    ''' selected in cmbBand. The column of the edited cell picks which property is written.
    ''' </summary>
    Private Sub Grid_CellChange(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grid.CellChange
        Dim rw As Infragistics.Win.UltraWinGrid.UltraGridRow
        Dim ind As Integer
        rw = e.Cell.Row
        If rw Is Nothing Then Exit Sub
        ' Rows without a column name, such as a blank new row, are ignored.
        If IsDBNull(rw.Cells("tblColName").Value) Then Exit Sub
        ' Commits the editor's value to the DataTable row before the row is read, so the name and
        ' the other cells reflect the edit.
        rw.Update()
        Dim tblcol As String = rw.Cells("tblColName").Value
        Dim Columnname As String
        If e.Cell.Value Is Nothing Then Exit Sub
        ind = rw.Index

        Columnname = e.Cell.Column.Key.Trim

        Select Case Columnname
            Case "TabStop"
                GrChoose.DisplayLayout.Bands(cmbBand.SelectedIndex).Columns(tblcol).TabStop = e.Cell.Value
            Case "CellMultiLine"
                GrChoose.DisplayLayout.Bands(cmbBand.SelectedIndex).Columns(tblcol).CellMultiLine = CType(e.Cell.Value, Infragistics.Win.DefaultableBoolean)
            Case "tblColName"
                GrChoose.DisplayLayout.Bands(cmbBand.SelectedIndex).Columns(tblcol).Key = e.Cell.Value
            ' Hidden is the inverse of the checkbox, and DBNull hides the column. If the target
            ' rejects the change, the cell is reset to False and committed.
            Case "IsView"
                Try
                    If Not IsDBNull(e.Cell.Value) Then
                        GrChoose.DisplayLayout.Bands(cmbBand.SelectedIndex).Columns(tblcol).Hidden = Not e.Cell.Value
                    Else
                        GrChoose.DisplayLayout.Bands(cmbBand.SelectedIndex).Columns(tblcol).Hidden = True
                    End If
                Catch ex As Exception
                    e.Cell.Value = False
                    rw.Update()
                End Try
            ' A cleared title or format becomes an empty string on the target rather than DBNull.
            Case "title"
                If Not IsDBNull(e.Cell.Value) Then
                    GrChoose.DisplayLayout.Bands(cmbBand.SelectedIndex).Columns(tblcol).Header.Caption = e.Cell.Value
                Else
                    GrChoose.DisplayLayout.Bands(cmbBand.SelectedIndex).Columns(tblcol).Header.Caption = ""
                End If
            Case "formatCell"
                If Not IsDBNull(e.Cell.Value) Then
                    GrChoose.DisplayLayout.Bands(cmbBand.SelectedIndex).Columns(tblcol).Format = e.Cell.Value
                Else
                    GrChoose.DisplayLayout.Bands(cmbBand.SelectedIndex).Columns(tblcol).Format = ""
                End If
            Case "VtitAlign"
                If Not IsDBNull(e.Cell.Value) Then
                    ' Only codes 0 to 3 pass through. For example, 5 is written as 0, which is the
                    ' first entry (Default) in the value list.
                    If e.Cell.Value >= 0 And e.Cell.Value <= 3 Then
                        GrChoose.DisplayLayout.Bands(cmbBand.SelectedIndex).Columns(tblcol).Header.Appearance.TextVAlign = e.Cell.Value
                    Else
                        GrChoose.DisplayLayout.Bands(cmbBand.SelectedIndex).Columns(tblcol).Header.Appearance.TextVAlign = 0
                    End If
                End If
            Case "HtitAlign"
                If Not IsDBNull(e.Cell.Value) Then
                    If e.Cell.Value >= 0 And e.Cell.Value <= 3 Then
                        GrChoose.DisplayLayout.Bands(cmbBand.SelectedIndex).Columns(tblcol).Header.Appearance.TextHAlign = e.Cell.Value
                    Else
                        GrChoose.DisplayLayout.Bands(cmbBand.SelectedIndex).Columns(tblcol).Header.Appearance.TextHAlign = 0
                    End If
                End If
            Case "VtextAlign"
                If Not IsDBNull(e.Cell.Value) Then
                    If e.Cell.Value >= 0 And e.Cell.Value <= 3 Then
                        GrChoose.DisplayLayout.Bands(cmbBand.SelectedIndex).Columns(tblcol).CellAppearance.TextVAlign = e.Cell.Value
                    Else
                        GrChoose.DisplayLayout.Bands(cmbBand.SelectedIndex).Columns(tblcol).CellAppearance.TextVAlign = 0
                    End If
                End If
            Case "HtextAlign"
                If Not IsDBNull(e.Cell.Value) Then
                    If e.Cell.Value >= 0 And e.Cell.Value <= 3 Then
                        GrChoose.DisplayLayout.Bands(cmbBand.SelectedIndex).Columns(tblcol).CellAppearance.TextHAlign = e.Cell.Value
                    Else
                        GrChoose.DisplayLayout.Bands(cmbBand.SelectedIndex).Columns(tblcol).CellAppearance.TextHAlign = 0
                    End If
                End If
            ' Text that is not numeric puts back the cell's original value and writes nothing.
            ' Negative widths are ignored.
            Case "width"
                If Not IsNumeric(e.Cell.Value) Then
                    e.Cell.Value = e.Cell.OriginalValue
                    Exit Sub
                End If
                If Not IsDBNull(e.Cell.Value) Then
                    If IsNumeric(e.Cell.Value) Then
                        If e.Cell.Value >= 0 Then
                            GrChoose.DisplayLayout.Bands(cmbBand.SelectedIndex).Columns(tblcol).Width = e.Cell.Value
                        End If
                    End If
                End If
            ' Negative positions are ignored. Other numbers go straight to Header.VisiblePosition,
            ' and the editing rows are not re-sorted.
            Case "positionCol"
                If Not IsDBNull(e.Cell.Value) Then
                    If IsNumeric(e.Cell.Value) Then
                        If e.Cell.Value >= 0 Then
                            GrChoose.DisplayLayout.Bands(cmbBand.SelectedIndex).Columns(tblcol).Header.VisiblePosition = e.Cell.Value
                        End If
                    End If
                End If
            ' Besides writing the operator, this marks fOrigin so Button1 rebinds the target and
            ' reapplies the saved format.
            Case "FilterOperatorDefaultValue"
                If Not IsDBNull(e.Cell.Value) Then
                    If IsNumeric(e.Cell.Value) Then
                        If e.Cell.Value >= 0 Then
                            GrChoose.DisplayLayout.Bands(cmbBand.SelectedIndex).Columns(tblcol).FilterOperatorDefaultValue = e.Cell.Value
                            fOrigin = True
                        End If
                    End If
                End If
            Case "CellClickAction"
                If Not IsDBNull(e.Cell.Value) Then
                    If IsNumeric(e.Cell.Value) Then
                        If e.Cell.Value >= 0 Then
                            GrChoose.DisplayLayout.Bands(cmbBand.SelectedIndex).Columns(tblcol).CellClickAction = e.Cell.Value
                        End If
                    End If
                End If
            ' Clears the band's footer caption and summary borders and sets a navy footer border
            ' before adding or removing the summary.
            Case "typesum"
                Dim band As UltraGridBand = GrChoose.DisplayLayout.Bands(cmbBand.SelectedIndex)
                Dim summarySetting As SummarySettings
                band.SummaryFooterCaption = ""
                band.Override.BorderStyleSummaryValue = UIElementBorderStyle.None
                band.Override.SummaryFooterAppearance.BorderColor = Color.Navy
                ' Any earlier summary for this column is removed first, so the column keeps one
                ' summary. For a column Amount with code 1, the new summary has key ZAmount and
                ' formula Sum([Amount]). With formatCell #,##0 its display format is {0:#,##0}.
                ' Any code other than 1 adds a Count.
                If isnull(rw.Cells("TypeSum").Value, 0) <> 0 Then
                    Dim i As Integer
                    If Not GrChoose.DisplayLayout.Bands(cmbBand.SelectedIndex).Summaries Is Nothing Then
                        For i = 0 To GrChoose.DisplayLayout.Bands(cmbBand.SelectedIndex).Summaries.Count - 1
                            If GrChoose.DisplayLayout.Bands(cmbBand.SelectedIndex).Summaries(i).SourceColumn.Key.ToLower.Trim = (rw.Cells("tblColName").Value).ToString.ToLower.Trim Then
                                GrChoose.DisplayLayout.Bands(cmbBand.SelectedIndex).Summaries.RemoveAt(i)
                                Exit For
                            End If
                        Next
                    End If
                    If rw.Cells("TypeSum").Value = 1 Then
                        summarySetting = band.Summaries.Add("Z" & rw.Cells("tblColName").Value, SummaryType.Sum, band.Columns(rw.Cells("tblColName").Value))
                        summarySetting.Formula = "Sum([" & rw.Cells("tblColName").Value & "])"
                    Else
                        summarySetting = band.Summaries.Add("Z" & rw.Cells("tblColName").Value, SummaryType.Count, band.Columns(rw.Cells("tblColName").Value))
                        summarySetting.Formula = "Count([" & rw.Cells("tblColName").Value & "])"
                    End If
                    summarySetting.SummaryPosition = SummaryPosition.UseSummaryPositionColumn
                    summarySetting.DisplayFormat = "{0:" & rw.Cells("formatCell").Value & "}"
                    summarySetting.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

                    summarySetting.Appearance.ForeColor = Color.Red
                    summarySetting.Appearance.BackColor = Color.White
                    summarySetting.Appearance.FontData.Bold = DefaultableBoolean.True
                    summarySetting.Appearance.FontData.SizeInPoints = 11
                Else
                    If Not GrChoose.DisplayLayout.Bands(cmbBand.SelectedIndex).Summaries Is Nothing Then
                        For i As Integer = 0 To GrChoose.DisplayLayout.Bands(cmbBand.SelectedIndex).Summaries.Count - 1
                            If GrChoose.DisplayLayout.Bands(cmbBand.SelectedIndex).Summaries(i).SourceColumn.Key.ToLower.Trim = (rw.Cells("tblColName").Value).ToString.ToLower.Trim Then
                                GrChoose.DisplayLayout.Bands(cmbBand.SelectedIndex).Summaries.RemoveAt(i)
                                Exit For
                            End If
                        Next
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Returns Rpl only when Exp is DBNull. Nothing and every other value pass through unchanged.
    ''' </summary>
    Private Function isnull(ByVal Exp As Object, ByVal Rpl As Object) As Object
        If Not IsDBNull(Exp) Then Return Exp
        Return Rpl
    End Function
    ''' <summary>
    ''' Acts only when the active cell is Color. A chosen colour that is opaque pure black leaves
    ''' the cell's colour as it was. Either way, the cell's current back colour is then copied to
    ''' the target column with the same trimmed, lower-cased name.
    ''' </summary>
    Private Sub Grid_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
        Dim rw As Infragistics.Win.UltraWinGrid.UltraGridRow
        rw = Grid.ActiveRow
        If rw Is Nothing Then Exit Sub
        If rw.Cells("Color").IsActiveCell Then
            Dim c As Color
            Dim FormColor As ColorDialog = New ColorDialog()
            If FormColor.ShowDialog() <> Windows.Forms.DialogResult.OK Then
                Exit Sub
            End If
            c = FormColor.Color
            If c.A = 255 And c.B = 0 And c.R = 0 And c.G = 0 Then
            Else
                rw.Cells("Color").Appearance.BackColor = c
            End If
            For i As Integer = 0 To GrChoose.DisplayLayout.Bands(cmbBand.SelectedIndex).Columns.Count - 1
                If GrChoose.DisplayLayout.Bands(cmbBand.SelectedIndex).Columns(i).Key.Trim.ToLower = (rw.Cells("tblColName").Value).ToString.Trim.ToLower Then
                    GrChoose.DisplayLayout.Bands(cmbBand.SelectedIndex).Columns(i).CellAppearance.BackColor = rw.Cells("Color").Appearance.BackColor
                    Exit For
                End If
            Next

        End If
    End Sub
    ''' <summary>
    ''' Opaque pure black changes nothing. Any other colour is shown on the label and becomes the
    ''' row back colour of the selected target band.
    ''' </summary>
    Private Sub lbr_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbr.DoubleClick
        Dim c As Color
        Dim FormColor As ColorDialog = New ColorDialog()
        If FormColor.ShowDialog() <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If
        c = FormColor.Color
        If c.A = 255 And c.B = 0 And c.R = 0 And c.G = 0 Then
            lbr.BackColor = lbr.BackColor
        Else
            lbr.BackColor = c
            GrChoose.DisplayLayout.Bands(cmbBand.SelectedIndex).Override.RowAppearance.BackColor = c
        End If
    End Sub
    ''' <summary>
    ''' Nothing is written while fLoad is False, so setting the index in LoadInfoBand changes
    ''' nothing. An index of -1 falls to Case Else and writes Sync.
    ''' </summary>
    Private Sub CmbRowSizing_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbRowSizing.SelectedIndexChanged
        If Not fLoad Then Exit Sub
        Select Case Me.CmbRowSizing.SelectedIndex
            Case 0  'Tu dong
                GrChoose.DisplayLayout.Bands(cmbBand.SelectedIndex).Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFixed
            Case 1  'Mặc định
                GrChoose.DisplayLayout.Bands(cmbBand.SelectedIndex).Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Default
            Case 2  'cố định
                GrChoose.DisplayLayout.Bands(cmbBand.SelectedIndex).Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
            Case 3  'tùy chọn
                GrChoose.DisplayLayout.Bands(cmbBand.SelectedIndex).Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Free
            Case Else
                GrChoose.DisplayLayout.Bands(cmbBand.SelectedIndex).Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Sync
        End Select


    End Sub
    ''' <summary>
    ''' Same rule as lbr, but the chosen colour goes to the alternate-row appearance of the selected
    ''' band.
    ''' </summary>
    Private Sub lbh_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbh.DoubleClick
        Dim c As Color
        Dim FormColor As ColorDialog = New ColorDialog()
        If FormColor.ShowDialog() <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If
        c = FormColor.Color
        If c.A = 255 And c.B = 0 And c.R = 0 And c.G = 0 Then
            lbh.BackColor = lbh.BackColor
        Else
            lbh.BackColor = c
            GrChoose.DisplayLayout.Bands(cmbBand.SelectedIndex).Override.RowAlternateAppearance.BackColor = c

        End If
    End Sub

    ''' <summary>
    ''' Writes the layout-wide auto-fit style. Index -1 matches no case and leaves the style as it
    ''' was.
    ''' </summary>
    Private Sub CmbAutoFitStyle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbAutoFitStyle.SelectedIndexChanged
        Select Case Me.CmbAutoFitStyle.SelectedIndex
            Case 1
                GrChoose.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.None
            Case 0
                GrChoose.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
            Case 2
                GrChoose.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        End Select
    End Sub
    ''' <summary>
    ''' Checked disables both colour labels and, once loading is done, writes the opening colours
    ''' cl1 and cl2 back to the selected band. Button1 also passes the inverse of this box to
    ''' SaveInfoFormatUltraGrid.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged

        lbh.Enabled = Not CheckBox2.Checked
        lbr.Enabled = Not CheckBox2.Checked
        If CheckBox2.Checked And fLoad Then
            Me.GrChoose.DisplayLayout.Bands(cmbBand.SelectedIndex).Override.RowAlternateAppearance.BackColor = cl1

            Me.GrChoose.DisplayLayout.Bands(cmbBand.SelectedIndex).Override.RowAppearance.BackColor = cl2
        End If

    End Sub

    ''' <summary>
    ''' Mirrors the box straight onto the target's group-by box visibility.
    ''' </summary>
    Private Sub chGroupbyBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chGroupbyBox.CheckedChanged
        If GrChoose Is Nothing Then Exit Sub
        GrChoose.DisplayLayout.GroupByBox.Hidden = Not chGroupbyBox.Checked
    End Sub

    ''' <summary>
    ''' Each band change rebuilds the editing table and reloads every control for that band.
    ''' </summary>
    Private Sub cmbBand_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbBand.SelectedIndexChanged
        LoadInfoBand(cmbBand.SelectedIndex)
    End Sub

    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout

    End Sub
    ''' <summary>
    ''' Enter moves to the same column in the next row, wrapping from the last row to the first.
    ''' With five rows and row 4 active, row 0 is activated. The cell enters edit mode with its text
    ''' selected only when its column's click action is Edit or EditAndSelectText and the cell can
    ''' enter edit mode.
    ''' </summary>
    Private Sub Grid_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyUp
        If e.KeyCode = Keys.Enter Then
            Dim rw As UltraGridRow
            rw = Grid.ActiveRow
            If rw Is Nothing Then Exit Sub
            If rw.Index = -1 Then Exit Sub
            If Grid.ActiveCell Is Nothing Then Exit Sub
            Dim sColKey As String = Grid.ActiveCell.Column.Key.ToLower

            If rw.Index = Grid.Rows.Count - 1 Then
                rw = Grid.Rows(0)
            Else
                rw = Grid.Rows(rw.Index + 1)
            End If
            rw.Activated = True

            rw.Cells(sColKey).Activate()
            If (Grid.DisplayLayout.Bands(0).Columns(sColKey).CellClickAction = CellClickAction.EditAndSelectText Or Grid.DisplayLayout.Bands(0).Columns(sColKey).CellClickAction = CellClickAction.Edit) AndAlso Grid.ActiveCell.CanEnterEditMode Then
                Grid.PerformAction(UltraGridAction.EnterEditMode)
                rw.Cells(sColKey).IsInEditMode = True
                rw.Cells(sColKey).SelectAll()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs only when CheckDemofromBeginUsing returns True. The active row is committed first so a
    ''' pending edit reaches the target before SaveInfoFormatUltraGrid reads it.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If CheckDemofromBeginUsing() Then
            If Not Grid.ActiveRow Is Nothing Then Grid.ActiveRow.Update()
            Dim FF As New ClsFormatUltraGrid
            FF.SaveInfoFormatUltraGrid(s_formName, GrChoose, Not CheckBox2.Checked, iLang)
            ' Setting the data source to Nothing and then back rebinds the target.
            ' FormatGridFromDB then applies the stored format to the fresh layout, and the row
            ' border colour is set after that.
            If fOrigin Then
                Dim ColorOrg As Color = Color.CornflowerBlue
                Dim objDataSource As Object = GrChoose.DataSource
                GrChoose.DataSource = Nothing
                GrChoose.DataSource = objDataSource
                FF.FormatGridFromDB(s_formName, GrChoose, iLang)
                GrChoose.DisplayLayout.Override.RowAppearance.BorderColor = ColorOrg
            End If
            MsgBox(TextMultiLang("Đã lưu", 10), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
        End If
    End Sub
    ''' <summary>
    ''' AddSort runs only for user changes after loading. The sort combos set in LoadInfoBand are
    ''' ignored because fLoad is False then.
    ''' </summary>
    Private Sub cboColSort_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboColSort.SelectedIndexChanged
        If Not fLoad Then Exit Sub
        AddSort()
    End Sub
    Private Sub AddSort()
        ' The sort always starts from empty and works on the band selected in cmbBand. The
        ' second argument of Add is "descending", so index 0 (ASC) passes False.
        GrChoose.DisplayLayout.Bands(cmbBand.SelectedIndex).SortedColumns.Clear()
        If cboTypeSort.SelectedIndex = -1 Then Exit Sub
        If cboColSort.SelectedIndex = -1 Then Exit Sub
        ' The None entry is compared in lower case, so picking it leaves the band unsorted.
        If cboColSort.Text.ToLower = "none" Then
            GrChoose.DisplayLayout.Bands(cmbBand.SelectedIndex).SortedColumns.Clear()
            Exit Sub
        End If
        If cboTypeSort.SelectedIndex = 0 Then
            GrChoose.DisplayLayout.Bands(cmbBand.SelectedIndex).SortedColumns.Add(cboColSort.Text, False)
        Else
            GrChoose.DisplayLayout.Bands(cmbBand.SelectedIndex).SortedColumns.Add(cboColSort.Text, True)
        End If
    End Sub
    Private Sub cboTypeSort_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTypeSort.SelectedIndexChanged
        If Not fLoad Then Exit Sub
        AddSort()
    End Sub
    ''' <summary>
    ''' Returns TextVN unless the language is not 1 and the query returns a row, in which case the
    ''' first row's Msg is used. With iLang 2 and ID 1498, the text comes from the row with IDMsg
    ''' 1498 and LangID 2. A missing database, a failed open or query, or no row all fall back to
    ''' the Vietnamese text.
    ''' </summary>
    Private Function TextMultiLang(ByVal TextVN As String, ByVal ID As Integer) As String
        Dim strLang As String = TextVN
        If iLang <> 1 Then
            Dim obData As System.Data.DataSet = OpenDataLang("Select * from tblMultiMsg where IDMsg=" & ID.ToString & " AND LangID=" & iLang.ToString)
            If Not obData Is Nothing Then
                If obData.Tables(0).Rows.Count > 0 Then
                    strLang = obData.Tables(0).Rows(0)("Msg").ToString
                End If
            End If
        End If
        Return strLang
    End Function
    ''' <summary>
    ''' Opens Lang.mdb from the current directory through the Jet OLE DB provider and fills a
    ''' DataSet with the query's result. It returns Nothing when the file is absent or when the open
    ''' or the fill throws. TextMultiLang treats Nothing as keeping its default text.
    ''' </summary>
    Private Function OpenDataLang(ByVal strSQL As String) As System.Data.DataSet
        Dim filename As String = "Lang.mdb"
        If Not File.Exists(filename) Then Return Nothing
        Dim connString As String
        connString = "Provider=Microsoft.Jet.OLEDB.4.0;" & "Data source=" & filename & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;Mode=ReadWrite|Share Deny None;Persist Security Info=False"
        Dim dbcon As New System.Data.OleDb.OleDbConnection(connString)
        Try
            dbcon.Open()
        Catch ex As Exception
            Return Nothing
        End Try
        Dim cmd As New System.Data.OleDb.OleDbDataAdapter(strSQL, dbcon)
        cmd.SelectCommand.CommandType = Data.CommandType.Text
        Dim ds As New System.Data.DataSet
        Try
            ' The connection is closed on both the success path and the failure path. The second
            ' Close after a successful fill has no further effect.
            cmd.Fill(ds)
            dbcon.Close()
        Catch ex As Exception
            dbcon.Close()
            Return Nothing
        End Try
        dbcon.Close()
        Return ds
    End Function
End Class
