' Saves an Infragistics UltraGrid's layout (column visibility, captions, formats, alignment,
' width, position, colors, summaries and per-band sort order) into tables of the HETHONG.mdb
' Access database in the startup folder, and later reapplies it to a grid. SaveInfoFormatUltraGrid
' first makes sure the tables and late-added columns exist. It then deletes the rows keyed by form
' name and grid control name and writes one InfoSort row per sorted column and one format row per
' band column. FormatGridFromDB reads those rows back band by band and applies them, skipping
' stored columns the grid no longer has. Every statement goes through ExecuteSQLToAccess or
' OpenDataSetAccess, each opening its own OleDb connection per call.
Imports System.Data.OleDb
Imports System.IO
Public Class ClsFormatUltraGrid
#Region "Format Ultragrid"
    ''' <summary>
    ''' Replaces the stored layout for one form/grid pair by deleting and then inserting, so saving
    ''' twice leaves a single set of rows. Column rows are buffered in dtCol and written only after
    ''' every band has been walked. A failed delete exits before anything is written, but a failed
    ''' insert stops midway and leaves a partial set. isBackground is stored on every row and
    ''' decides on load whether the saved row colors are reapplied.
    ''' </summary>
    Public Sub SaveInfoFormatUltraGrid(ByVal FormName As String, ByVal gr As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal isBackground As Boolean, Optional ByVal iLang As Integer = 1)
        ' Nothing is saved when either check returns False.
        If CheckRegClasskey() = False Then Exit Sub
        If CheckDemofromBeginUsing() = False Then Exit Sub
        Dim SQLstring As String = ""
        Dim i As Integer
        Dim typSort As String
        Dim dtCol As DataTable
        Dim dr As DataRow
        Dim col As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim col1 As Infragistics.Win.UltraWinGrid.UltraGridColumn

        Dim sorts As Infragistics.Win.UltraWinGrid.SortedColumnsCollection
        Dim j As Integer
        Dim jj As Integer
        ' InfoSort is created on first use. The AddColumn calls extend an existing format table
        ' with the three fields the insert below names, so the insert does not fail on a table
        ' that lacks them.
        CreateTableInfoSort()
        Dim inftbl As String = "InfoFormatGrid"
        ' iLang 1 uses InfoFormatGrid and any other value, e.g. 2, uses InfoFormatGrid_Eng;
        ' FormatGridFromDB must be called with the same choice to read these rows back.
        If iLang <> 1 Then inftbl = "InfoFormatGrid_Eng"
        AddColumn(inftbl, "FilterOperatorDefaultValue", 1)
        AddColumn(inftbl, "CellClickAction", 1)
        AddColumn(inftbl, "TabStop", 2)

        ' Single quotes are doubled so that a name like O'Brien becomes O''Brien inside the SQL
        ' literal.
        SQLstring = "Delete from [" & inftbl & "] where FormName='" & FormName.Trim.Replace("'", "''") & "' and GridName='" & CType(gr, Control).Name.Trim.Replace("'", "''") & "'"
        If ExecuteSQLToAccess(SQLstring) = False Then Exit Sub

        ' Field order here does not matter, because the insert below names each field explicitly.
        dtCol = New DataTable("InfoFormat")
        dtCol.Columns.Add("FormName", GetType(String))
        dtCol.Columns.Add("GridName", GetType(String))

        dtCol.Columns.Add("isBackground", GetType(Boolean))
        dtCol.Columns.Add("AutofitStype", GetType(Integer))
        dtCol.Columns.Add("RowSizing", GetType(Integer))
        dtCol.Columns.Add("CellMultiLine", GetType(Integer))
        dtCol.Columns.Add("RA", GetType(Integer))
        dtCol.Columns.Add("RG", GetType(Integer))
        dtCol.Columns.Add("RR", GetType(Integer))
        dtCol.Columns.Add("RB", GetType(Integer))
        dtCol.Columns.Add("CA", GetType(Integer))
        dtCol.Columns.Add("CG", GetType(Integer))
        dtCol.Columns.Add("CR", GetType(Integer))
        dtCol.Columns.Add("CB", GetType(Integer))
        dtCol.Columns.Add("BA", GetType(Integer))
        dtCol.Columns.Add("BG", GetType(Integer))
        dtCol.Columns.Add("BR", GetType(Integer))
        dtCol.Columns.Add("BB", GetType(Integer))
        dtCol.Columns.Add("ColName", GetType(String))
        dtCol.Columns.Add("Hide", GetType(Boolean))
        dtCol.Columns.Add("Caption", GetType(String))
        dtCol.Columns.Add("Format", GetType(String))
        dtCol.Columns.Add("CaptiontVAlign", GetType(Integer))
        dtCol.Columns.Add("CaptiontHAlign", GetType(Integer))
        dtCol.Columns.Add("DataVAlign", GetType(Integer))
        dtCol.Columns.Add("DataHAlign", GetType(Integer))
        dtCol.Columns.Add("Width", GetType(Integer))
        dtCol.Columns.Add("Position", GetType(Integer))
        dtCol.Columns.Add("GroupbyBox", GetType(Boolean))
        dtCol.Columns.Add("TypeSum", GetType(Integer))
        dtCol.Columns.Add("Band", GetType(Integer))
        dtCol.Columns.Add("FilterOperatorDefaultValue", GetType(Integer))
        dtCol.Columns.Add("CellClickAction", GetType(Integer))
        dtCol.Columns.Add("TabStop", GetType(Boolean))

        ' Sort rows are cleared too, so a band that is no longer sorted loads with no sort.
        SQLstring = "Delete from InfoSort where FormName='" & FormName.Trim.Replace("'", "''") & "' and GridName='" & CType(gr, Control).Name.Trim.Replace("'", "''") & "'"
        If ExecuteSQLToAccess(SQLstring) = False Then Exit Sub

        For i = 0 To CType(gr, Infragistics.Win.UltraWinGrid.UltraGridBase).DisplayLayout.Bands.Count - 1

            If CType(gr, Infragistics.Win.UltraWinGrid.UltraGridBase).DisplayLayout.Bands(i).SortedColumns.Count > 0 Then
                sorts = CType(gr, Infragistics.Win.UltraWinGrid.UltraGridBase).DisplayLayout.Bands(i).SortedColumns
                typSort = ""
                ' Each sorted column becomes one row, with typeSort 0 for ascending and 1 for any
                ' other indicator.
                For Each col1 In sorts.All
                    If col1.SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending Then
                        typSort = "0"
                    Else
                        typSort = "1"
                    End If
                    SQLstring = "Insert into InfoSort(FormName,GridName,GridBand,ColName,typeSort)values('" & FormName.Replace("'", "''") & "','" & CType(gr, Control).Name.Replace("'", "''") & "'," & i.ToString & ",'" & col1.Key.Replace("'", "''") & "'," & typSort & ")"
                    ' Exit For leaves only this band's sort loop; column rows for the band are
                    ' still collected.
                    If ExecuteSQLToAccess(SQLstring) = False Then Exit For
                Next
            End If

            For j = 0 To CType(gr, Infragistics.Win.UltraWinGrid.UltraGridBase).DisplayLayout.Bands(i).Columns.Count - 1
                col = CType(gr, Infragistics.Win.UltraWinGrid.UltraGridBase).DisplayLayout.Bands(i).Columns(j)
                dr = dtCol.NewRow
                ' Enum values are stored as their integer codes and cast back to the enum on load.
                dr("FilterOperatorDefaultValue") = col.FilterOperatorDefaultValue
                dr("CellClickAction") = col.CellClickAction
                dr("Band") = i
                ' Grid-wide settings such as the group-by box and AutoFitStyle are repeated on
                ' every row; the load reads them only from the first band-0 row.
                dr("GroupbyBox") = Not (CType(gr, Infragistics.Win.UltraWinGrid.UltraGridBase).DisplayLayout.GroupByBox.Hidden)
                dr("FormName") = FormName
                dr("GridName") = CType(gr, Control).Name.Trim
                dr("AutofitStype") = CType(gr, Infragistics.Win.UltraWinGrid.UltraGridBase).DisplayLayout.AutoFitStyle
                dr("isBackground") = isBackground
                dr("RowSizing") = CType(gr, Infragistics.Win.UltraWinGrid.UltraGridBase).DisplayLayout.Bands(i).Override.RowSizing

                ' Colors are split into A, R, G and B bytes (0-255) so they fit integer fields,
                ' and the load recombines them with Color.FromArgb(A, R, G, B).
                dr("RA") = CType(gr, Infragistics.Win.UltraWinGrid.UltraGridBase).DisplayLayout.Bands(i).Override.RowAlternateAppearance.BackColor.A
                dr("RB") = CType(gr, Infragistics.Win.UltraWinGrid.UltraGridBase).DisplayLayout.Bands(i).Override.RowAlternateAppearance.BackColor.B
                dr("RR") = CType(gr, Infragistics.Win.UltraWinGrid.UltraGridBase).DisplayLayout.Bands(i).Override.RowAlternateAppearance.BackColor.R
                dr("RG") = CType(gr, Infragistics.Win.UltraWinGrid.UltraGridBase).DisplayLayout.Bands(i).Override.RowAlternateAppearance.BackColor.G


                dr("BA") = CType(gr, Infragistics.Win.UltraWinGrid.UltraGridBase).DisplayLayout.Bands(i).Override.RowAppearance.BackColor.A
                dr("BB") = CType(gr, Infragistics.Win.UltraWinGrid.UltraGridBase).DisplayLayout.Bands(i).Override.RowAppearance.BackColor.B
                dr("BR") = CType(gr, Infragistics.Win.UltraWinGrid.UltraGridBase).DisplayLayout.Bands(i).Override.RowAppearance.BackColor.R
                dr("BG") = CType(gr, Infragistics.Win.UltraWinGrid.UltraGridBase).DisplayLayout.Bands(i).Override.RowAppearance.BackColor.G
                dr("CellMultiLine") = col.CellMultiLine
                dr("CA") = col.CellAppearance.BackColor.A
                dr("CB") = col.CellAppearance.BackColor.B
                dr("CR") = col.CellAppearance.BackColor.R
                dr("CG") = col.CellAppearance.BackColor.G
                dr("ColName") = col.Key
                dr("Hide") = col.Hidden

                ' A column used for grouping is stored as visible, so restoring never hides a
                ' column the user grouped by.
                If CType(gr, Infragistics.Win.UltraWinGrid.UltraGridBase).DisplayLayout.Bands(i).Columns(j).IsGroupByColumn Then dr("Hide") = False
                dr("Caption") = CType(col, Infragistics.Win.UltraWinGrid.UltraGridColumn).Header.Caption.Trim()
                ' A column with no format stores an empty string, which the load turns back into
                ' Nothing.
                If col.Format IsNot Nothing Then
                    dr("Format") = col.Format
                Else
                    dr("Format") = ""
                End If
                dr("CaptiontVAlign") = CType(col, Infragistics.Win.UltraWinGrid.UltraGridColumn).Header.Appearance.TextVAlign
                dr("CaptiontHAlign") = CType(col, Infragistics.Win.UltraWinGrid.UltraGridColumn).Header.Appearance.TextHAlign
                dr("DataVAlign") = col.CellAppearance.TextVAlign
                dr("DataHAlign") = col.CellAppearance.TextHAlign
                dr("Width") = col.Width
                dr("Position") = col.Header.VisiblePosition
                dr("TabStop") = col.TabStop
                dr("TypeSum") = 0
                ' TypeSum is 0 for no summary, 1 for a Sum summary on this column and 2 for any
                ' other summary type. Only the first summary whose source column key matches
                ' (trimmed, case-insensitive) counts.
                If CType(gr, Infragistics.Win.UltraWinGrid.UltraGridBase).DisplayLayout.Bands(i).Summaries IsNot Nothing Then
                    For jj = 0 To CType(gr, Infragistics.Win.UltraWinGrid.UltraGridBase).DisplayLayout.Bands(i).Summaries.Count - 1
                        If CType(gr, Infragistics.Win.UltraWinGrid.UltraGridBase).DisplayLayout.Bands(i).Summaries(jj).SourceColumn.Key.ToLower.Trim = col.Key.ToLower.Trim Then
                            If CType(gr, Infragistics.Win.UltraWinGrid.UltraGridBase).DisplayLayout.Bands(i).Summaries(jj).SummaryType = Infragistics.Win.UltraWinGrid.SummaryType.Sum Then
                                dr("TypeSum") = 1
                            Else
                                dr("TypeSum") = 2
                            End If
                            Exit For
                        End If
                    Next
                End If
                dtCol.Rows.Add(dr)
            Next
        Next

        For Each dr In dtCol.Rows
            ' Booleans concatenate as True/False and enums as their integer values, which Jet
            ' accepts as literals; only the text fields are quoted and quote-escaped.
            SQLstring = "Insert into [" & inftbl & "]([TabStop],[CellClickAction],[FilterOperatorDefaultValue],[Band],[TypeSum],[GroupbyBox],[FormName],[GridName],[isBackground],[AutofitStype],[RowSizing],[RA],[RG],[RR],[RB],[CA],[CG],[CR],[CB],[ColName],"
            SQLstring += " [Hide],[Caption],[Format],[CaptiontVAlign],[CaptiontHAlign],[DataVAlign],[DataHAlign],[Width],[Position],[BA],[BG],[BR],[BB],[CellMultiLine])"
            SQLstring += " values(" & dr("TabStop") & "," & dr("CellClickAction") & "," & dr("FilterOperatorDefaultValue") & "," & dr("Band") & "," & dr("TypeSum") & "," & dr("GroupbyBox") & ",'" & CStr(dr("FormName")).Trim.Replace("'", "''") & "','" & dr("GridName").ToString.Trim.Replace("'", "''") & "'," & dr("isBackground") & "," & dr("AutofitStype")
            SQLstring += "," & dr("RowSizing") & "," & dr("RA") & "," & dr("RG") & "," & dr("RR")
            SQLstring += "," & dr("RB") & "," & dr("CA") & "," & dr("CG") & "," & dr("CR") & "," & dr("CB") & ",'" & dr("ColName").ToString.Replace("'", "''") & "'"
            SQLstring += "," & dr("Hide") & ",'" & dr("Caption").ToString.Trim.Replace("'", "''") & "','" & dr("Format").ToString.Trim.Replace("'", "''") & "'," & dr("CaptiontVAlign")
            SQLstring += "," & dr("CaptiontHAlign") & "," & dr("DataVAlign") & "," & dr("DataHAlign") & "," & dr("Width") & "," & dr("Position") & "," & dr("BA") & "," & dr("BG") & "," & dr("BR") & "," & dr("BB") & "," & dr("CellMultiLine") & ")"
            ' A failed insert stops here and leaves the rows already written in the table.
            If ExecuteSQLToAccess(SQLstring) = False Then Exit Sub
        Next
        dtCol.Dispose()
    End Sub
    ''' <summary>
    ''' Adds column Col to tblName unless a column of that name already exists, comparing trimmed
    ''' and case-insensitively. The 'where 1=0' query returns no rows but still carries the table
    ''' schema. iType 0 maps to text(255), 1 to number, 2 to bit, 3 to Date, and anything else to
    ''' text(255). If the table cannot be read the call does nothing, and an ALTER failure only
    ''' shows a message.
    ''' </summary>
    Private Sub AddColumn(ByVal tblName As String, ByVal Col As String, ByVal iType As Integer)
        Dim SQLstring As String
        Dim dt As DataTable
        dt = OpenDataSetAccess("Select * from [" & tblName & "] where 1=0")
        If dt Is Nothing Then Exit Sub
        Dim i As Integer
        For i = 0 To dt.Columns.Count - 1
            If dt.Columns(i).ColumnName.Trim.ToLower = Col.Trim.ToLower Then Exit Sub
        Next
        Select Case iType
            Case 0
                SQLstring = "Alter table [" & tblName & "] Add [" & Col & "] text(255)"
            Case 1
                SQLstring = "Alter table [" & tblName & "] Add [" & Col & "] number"
            Case 2
                SQLstring = "Alter table [" & tblName & "] Add [" & Col & "] bit"
            Case 3
                SQLstring = "Alter table [" & tblName & "] Add [" & Col & "] Date"
            Case Else
                SQLstring = "Alter table [" & tblName & "] Add [" & Col & "] text(255)"
        End Select
        ExecuteSQLToAccess(SQLstring)
    End Sub
    ''' <summary>
    ''' Treats a failed schema query as a missing table and creates InfoSort. Any Nothing from
    ''' OpenDataSetAccess leads to the CREATE attempt, and if that fails ExecuteSQLToAccess shows
    ''' the error.
    ''' </summary>
    Private Sub CreateTableInfoSort()
        Dim SQLstring As String
        Dim dt As DataTable
        dt = OpenDataSetAccess("Select * from InfoSort where 1=0")
        If dt Is Nothing Then
            SQLstring = "Create table InfoSort(FormName text(50),GridName text(50),GridBand number,ColName text(100),typeSort number)"
            ExecuteSQLToAccess(SQLstring)
        End If
    End Sub
    ''' <summary>
    ''' Reapplies the layout that SaveInfoFormatUltraGrid stored under the same form name, grid
    ''' control name and iLang. For each band it rebuilds the sort from InfoSort, then applies the
    ''' format rows in ascending Position order. A failed query exits the method, so bands already
    ''' processed stay formatted and later bands are untouched.
    ''' </summary>
    Public Sub FormatGridFromDB(ByVal FormName As String, ByRef gr As Infragistics.Win.UltraWinGrid.UltraGrid, Optional ByVal iLang As Integer = 1)
        If CheckRegClasskey() = False Then Exit Sub
        If CheckDemofromBeginUsing() = False Then Exit Sub
        ' An unbound grid is left unchanged.
        If CType(gr, Infragistics.Win.UltraWinGrid.UltraGridBase).DataSource Is Nothing Then Exit Sub
        ' A fixed alternate-row color is set on the layout-wide override first; the saved per-band
        ' colors further down are applied only when isBackground was stored True.
        CType(gr, Infragistics.Win.UltraWinGrid.UltraGridBase).DisplayLayout.Override.RowAlternateAppearance.BackColor = Color.FromArgb(255, 240, 248, 255)

        CreateTableInfoSort()
        Dim inftbl As String = "InfoFormatGrid"
        If iLang <> 1 Then inftbl = "InfoFormatGrid_Eng"
        AddColumn(inftbl, "FilterOperatorDefaultValue", 1)
        AddColumn(inftbl, "CellClickAction", 1)
        AddColumn(inftbl, "TabStop", 2)
        Dim i As Integer
        Dim SQLstring As String
        Dim dt, dtOrg As DataTable
        Dim drSort, drOrg, drCol As DataRow
        Dim un As Infragistics.Win.UltraWinGrid.UltraGridBand
        Dim cols As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim sumSettings As Infragistics.Win.UltraWinGrid.SummarySettings
        For i = 0 To CType(gr, Infragistics.Win.UltraWinGrid.UltraGridBase).DisplayLayout.Bands.Count - 1
            SQLstring = ""
            SQLstring = "Select * from InfoSort where [GridBand]=" & i.ToString & " and [FormName]='" & FormName.Trim.Replace("'", "''") & "' and [GridName]='" & CType(gr, Control).Name.Trim.Replace("'", "''") & "'"
            dt = OpenDataSetAccess(SQLstring)
            If dt Is Nothing Then Exit Sub
            ' Sorting is cleared before the saved columns are re-added, so a band with no InfoSort
            ' rows ends up unsorted.
            CType(gr, Infragistics.Win.UltraWinGrid.UltraGridBase).DisplayLayout.Bands(i).SortedColumns.Clear()
            For Each drSort In dt.Rows
                If CheckExistColumn(drSort("ColName"), gr, i) = True Then
                    ' typeSort 0 adds the column with descending False (ascending), and any other
                    ' value adds it descending.
                    If drSort("typeSort") = 0 Then
                        CType(gr, Infragistics.Win.UltraWinGrid.UltraGridBase).DisplayLayout.Bands(i).SortedColumns.Add(drSort("ColName"), False)
                    Else
                        CType(gr, Infragistics.Win.UltraWinGrid.UltraGridBase).DisplayLayout.Bands(i).SortedColumns.Add(drSort("ColName"), True)
                    End If
                End If
            Next
            ' For band 0, rows with a null Band also match, so rows carrying no band value load
            ' into the first band.
            If i = 0 Then
                SQLstring = "Select * from [" & inftbl & "] where ([Band] is null Or [Band]=" & i.ToString & " ) and [FormName]='" & FormName.Trim.Replace("'", "''") & "' and [GridName]='" & CType(gr, Control).Name.Trim.Replace("'", "''") & "' Order by [Position] asc"
            Else
                SQLstring = "Select * from [" & inftbl & "] where [Band]=" & i.ToString & " and [FormName]='" & FormName.Trim.Replace("'", "''") & "' and [GridName]='" & CType(gr, Control).Name.Trim.Replace("'", "''") & "' Order by [Position] asc"
            End If
            dtOrg = OpenDataSetAccess(SQLstring)
            If dtOrg Is Nothing Then Exit Sub

            ' Grid-wide settings and RowSizing are taken only from the first band-0 row, so
            ' RowSizing is restored for band 0 alone.
            If dtOrg.Rows.Count > 0 And i = 0 Then
                drOrg = dtOrg.Rows(0)
                CType(gr, Infragistics.Win.UltraWinGrid.UltraGridBase).DisplayLayout.AutoFitStyle = drOrg("AutofitStype")
                CType(gr, Infragistics.Win.UltraWinGrid.UltraGridBase).DisplayLayout.Bands(i).Override.RowSizing = drOrg("RowSizing")

                With CType(gr, Infragistics.Win.UltraWinGrid.UltraGridBase).DisplayLayout.GroupByBox
                    .Appearance.BackColor = Color.AliceBlue

                    .Appearance.BackColor2 = Color.Silver
                    .Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
                    ' iLang 1 shows the first prompt text and any other value shows the English
                    ' one.
                    If iLang = 1 Then
                        .Prompt = "Kéo cột vào khu vực này để nhóm các hàng theo cột đó."
                    Else
                        .Prompt = "Drag a column header here to group by that column."
                    End If
                    .PromptAppearance.BackColor = Color.Transparent
                    ' A null GroupbyBox leaves the box's current visibility unchanged.
                    If IsDBNull(dtOrg.Rows(0).Item("GroupbyBox")) = False Then .Hidden = Not (dtOrg.Rows(0).Item("GroupbyBox"))

                End With


            End If
            ' Saved row colors are used only when this band's first row has isBackground True; a
            ' null value counts as not set.
            If dtOrg.Rows.Count > 0 AndAlso IsDBNull(dtOrg.Rows(0).Item("isBackground")) = False AndAlso dtOrg.Rows(0).Item("isBackground") = True Then
                drOrg = dtOrg.Rows(0)
                ' Bytes are passed in A, R, G, B order; e.g. stored RA=255, RR=200, RG=220, RB=180
                ' gives an opaque color with red 200, green 220 and blue 180.
                CType(gr, Infragistics.Win.UltraWinGrid.UltraGridBase).DisplayLayout.Bands(i).Override.RowAlternateAppearance.BackColor = Color.FromArgb(drOrg("RA"), drOrg("RR"), drOrg("RG"), drOrg("RB"))
                CType(gr, Infragistics.Win.UltraWinGrid.UltraGridBase).DisplayLayout.Bands(i).Override.RowAppearance.BackColor = Color.FromArgb(drOrg("BA"), drOrg("BR"), drOrg("BG"), drOrg("BB"))
            End If

            ' Summaries are cleared and rebuilt from the stored TypeSum values, so repeated calls
            ' do not add a second summary under the same key.
            CType(gr, Infragistics.Win.UltraWinGrid.UltraGridBase).DisplayLayout.Bands(i).Summaries.Clear()
            un = CType(gr, Infragistics.Win.UltraWinGrid.UltraGridBase).DisplayLayout.Bands(i)
            un.SummaryFooterCaption = ""
            un.Override.BorderStyleSummaryValue = Infragistics.Win.UIElementBorderStyle.None
            un.Override.SummaryFooterAppearance.BorderColor = Color.Navy

            For Each drCol In dtOrg.Rows
                ' Stored rows that name a column the grid no longer has are skipped.
                If CheckExistColumn(drCol("ColName"), gr, i) = True Then
                    cols = CType(gr, Infragistics.Win.UltraWinGrid.UltraGridBase).DisplayLayout.Bands(i).Columns(drCol("ColName"))
                    cols.Hidden = drCol("Hide")
                    cols.Header.Caption = drCol("Caption")
                    ' A null Format leaves the column's current format, while an empty string
                    ' clears it.
                    If IsDBNull(drCol("Format")) = False Then
                        If drCol("Format") <> "" Then
                            cols.Format = drCol("Format")
                        Else
                            cols.Format = Nothing
                        End If
                    End If
                    If IsDBNull(drCol("TabStop")) = False Then cols.TabStop = drCol("TabStop")
                    ' A null CellMultiLine resets the column to the default setting.
                    If IsDBNull(drCol("CellMultiLine")) = False Then
                        cols.CellMultiLine = drCol("CellMultiLine")
                    Else
                        cols.CellMultiLine = Infragistics.Win.DefaultableBoolean.Default
                    End If
                    If IsDBNull(drCol("FilterOperatorDefaultValue")) = False Then cols.FilterOperatorDefaultValue = drCol("FilterOperatorDefaultValue")
                    If IsDBNull(drCol("CellClickAction")) = False Then cols.CellClickAction = drCol("CellClickAction")
                    ' The saved cell color is applied unless R, G and B are all zero. For example,
                    ' stored A=0, R=0, G=0, B=0, as saved from an empty back color, leaves the
                    ' cell color alone, while A=255, R=255, G=255, B=255 sets opaque white.
                    If (drCol("CA") <> 255 Or drCol("CA") <> 0) And drCol("CR") = 0 And drCol("CG") = 0 And drCol("CB") = 0 Then
                    Else

                        cols.CellAppearance.BackColor = Color.FromArgb(drCol("CA"), drCol("CR"), drCol("CG"), drCol("CB"))
                    End If

                    cols.Header.Appearance.TextVAlign = drCol("CaptiontVAlign")
                    cols.Header.Appearance.TextHAlign = drCol("CaptiontHAlign")
                    cols.CellAppearance.TextVAlign = drCol("DataVAlign")
                    cols.CellAppearance.TextHAlign = drCol("DataHAlign")
                    cols.Width = drCol("Width")
                    ' Rows arrive in ascending Position order, so positions are assigned from
                    ' lowest to highest.
                    cols.Header.VisiblePosition = drCol("Position")
                    ' A null TypeSum counts as 0, meaning no summary. A value of 1 restores a Sum
                    ' summary, and 2 or any other nonzero value restores a Count summary, so a
                    ' saved Average also comes back as Count.
                    If isnull(drCol("TypeSum"), 0) <> 0 Then
                        If drCol("TypeSum") = 1 Then
                            ' The summary key is Z followed by the column key, e.g. ZAmount for
                            ' column Amount.
                            sumSettings = un.Summaries.Add("Z" & cols.Key, Infragistics.Win.UltraWinGrid.SummaryType.Sum, un.Columns(cols.Key))
                            sumSettings.Formula = "Sum([" & cols.Key & "])"
                        Else
                            sumSettings = un.Summaries.Add("Z" & cols.Key, Infragistics.Win.UltraWinGrid.SummaryType.Count, un.Columns(cols.Key))
                            sumSettings.Formula = "Count([" & cols.Key & "])"
                        End If
                        sumSettings.SummaryPosition = Infragistics.Win.UltraWinGrid.SummaryPosition.Center
                        ' With Format "#,##0" the display format becomes {0:#,##0}, and with no
                        ' format it becomes {0:}.
                        sumSettings.DisplayFormat = "{0:" & cols.Format & "}"
                        sumSettings.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
                        sumSettings.Appearance.ForeColor = Color.Red
                        sumSettings.Appearance.BackColor = Color.White
                        sumSettings.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                        sumSettings.Appearance.FontData.SizeInPoints = 11
                    End If
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Returns Rpl when Exp is DBNull and otherwise returns Exp unchanged; e.g. a null TypeSum
    ''' becomes 0.
    ''' </summary>
    Private Function isnull(ByVal Exp As Object, ByVal Rpl As Object) As Object
        If IsDBNull(Exp) = False Then Return Exp
        Return Rpl
    End Function
    ''' <summary>
    ''' Returns True when band Ind has a column whose key matches colName case-insensitively.
    ''' Otherwise the function ends without a Return and yields the default False. Ind must be a
    ''' valid band index.
    ''' </summary>
    Private Function CheckExistColumn(ByVal colName As String, ByVal gr As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal Ind As Integer) As Boolean
        Dim i As Integer
        For i = 0 To CType(gr, Infragistics.Win.UltraWinGrid.UltraGridBase).DisplayLayout.Bands(Ind).Columns.Count - 1
            If colName.ToLower = CType(gr, Infragistics.Win.UltraWinGrid.UltraGridBase).DisplayLayout.Bands(Ind).Columns(i).Key.ToLower Then Return True
        Next
    End Function
    ''' <summary>
    ''' Runs one non-query statement against HETHONG.mdb in the application's startup folder, on a
    ''' new connection, and returns True on success. A missing file or any exception shows a message
    ''' box and returns False, so callers only need to check the result.
    ''' </summary>
    Public Function ExecuteSQLToAccess(ByVal strSQL As String) As Boolean
        Dim curDir As String = Application.StartupPath
        Dim db As String
        db = curDir + "\HETHONG.mdb"
        If File.Exists(db) = False Then
            MsgBox("Không tồn tại file HETHONG.mdb", MsgBoxStyle.Critical)
            Return False
        End If
        ' Mode ReadWrite with Share Deny None opens the file for writing without locking out other
        ' processes that have it open.
        Dim strConnection As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data source=" & db & ";Jet OLEDB:Database Password=<DB_PASSWORD>;Mode=ReadWrite|Share Deny None;Persist Security Info=False"
        Dim cn As New OleDbConnection(strConnection)
        Dim cmd As New OleDbCommand(strSQL, cn)
        Try
            cn.Open()
            cmd.ExecuteNonQuery()
            cn.Close()
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, vbOKOnly)
            cmd.Dispose()
            cn.Close()
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Runs a query on a new connection and returns the first result table. It returns Nothing when
    ''' the check fails, when the database file is missing or when the fill throws. A fill failure
    ''' returns Nothing without a message, and CreateTableInfoSort and AddColumn rely on that
    ''' Nothing.
    ''' </summary>
    Public Function OpenDataSetAccess(ByVal strSQL As String) As DataTable
        If CheckRegClasskey() = False Then Return Nothing

        Dim curDir As String = Application.StartupPath
        Dim db As String
        db = curDir & "\HETHONG.mdb"
        If File.Exists(db) = False Then
            MsgBox("Không tồn tại file HETHONG.mdb", MsgBoxStyle.Critical)
            Return Nothing
        End If
        Dim strConnection As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data source=" & db & ";Jet OLEDB:Database Password=<DB_PASSWORD>;Mode=ReadWrite|Share Deny None;Persist Security Info=False"
        Dim cn As New OleDbConnection(strConnection)
        Try
            ' An open failure only shows a message; the fill below still runs, and if it fails the
            ' function returns Nothing.
            cn.Open()
        Catch ex As Exception
            MsgBox(ex.Message, vbOKOnly)
        End Try

        Dim da As OleDbDataAdapter = New OleDbDataAdapter(strSQL, cn)
        da.SelectCommand.CommandType = CommandType.Text
        Dim ds As DataSet = New DataSet
        Try
            da.Fill(ds)
            cn.Close()
        Catch ex As Exception
            da.Dispose()
            cn.Close()
            Return Nothing
        End Try
        cn.Close()
        Dim tbl As DataTable
        ' Only the first result set is returned.
        tbl = ds.Tables(0)
        Return tbl
    End Function



#End Region
End Class
