' Provides a modal dialog where the user ticks product groups in one grid and products in another,
' then saves both selections through the business object. On load both grids are filled from bObj
' for m_CPUID, and FilterGroup narrows the product grid to the ticked groups. That filter is
' rebuilt whenever a group tick or the select-all group checkbox changes. ShowForm returns fOK,
' which becomes True only after both save calls on the OK path succeed.
Imports System.Drawing
Imports Infragistics.Win.UltraWinGrid
Imports System.Resources
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.Ulti
Public Class frmOptionSelectProduct


    ''' <summary>
    ''' Declared WithEvents so errors raised by the business layer reach bObj__errorRaise. It is
    ''' created in frm_Load and is Nothing before the form loads.
    ''' </summary>
    Private WithEvents bObj As B_OptionSelectProduct

    ''' <summary>
    ''' Stays False when the dialog is closed any way other than a fully successful OK click.
    ''' </summary>
    Private fOK As Boolean = False

    ''' <summary>
    ''' ShowDialog blocks until the form closes, so the return value reflects how the dialog ended.
    ''' </summary>
    Public Function ShowForm() As Boolean

        Me.ShowDialog()

        Return fOK
    End Function

    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub

    Private Sub frm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        bObj = New B_OptionSelectProduct

        Me.BackColor = m_sysColor
        Me.Text = Formtitle

        Me.Icon = My.Resources.TorbeVia_logo

        ' FilterGroup and the OK handler later cast both DataSource values back to DataTable and
        ' exit early when a cast yields Nothing.
        Me.GridGroup.DataSource = bObj.getListProductGroup(m_CPUID)

        Me.GridObject.DataSource = bObj.getListProduct(m_CPUID)

        ' Runs after both sources are bound, so the product grid first shows only products of
        ' groups already ticked in the loaded data.
        FilterGroup()

        ' GridObject also has GridObject_KeyDown through Handles, so both handlers run for its key
        ' presses.
        AddHandler GridGroup.KeyDown, AddressOf GridKeyDown2
        AddHandler GridObject.KeyDown, AddressOf GridKeyDown2

    End Sub


    Private Sub FilterGroup()

        ' Committing the active row pushes a pending checkbox edit into the DataTable, so the
        ' Select below sees the tick the user just made.
        Dim row As UltraGridRow = GridGroup.ActiveRow
        If Not (row Is Nothing) AndAlso row.Index <> -1 AndAlso row.IsDataRow Then
            row.Update()
        End If

        Dim dt As DataTable = CType(GridGroup.DataSource, DataTable)
        If dt Is Nothing = True Then Exit Sub

        Dim Filter As String
        Filter = ""
        Dim rss As DataRow()
        rss = dt.Select("IsSelect=True")

        For Each r As DataRow In rss

            ' Single quotes are doubled because each ID becomes a quoted literal inside the
            ' RowFilter expression.
            Dim Proid As String = r.Item("s_ID").ToString
            Proid = ReplaceSpecialCharacter(Proid)
            Proid = Proid.Replace("'", "''")

            Filter = Filter + "'" + Proid + "',"
        Next

        ' Example: ticked groups G1 and G2 build "'G1','G2',", which becomes "('G1','G2')". With
        ' nothing ticked, "('-1')" keeps the IN list non-empty, and only products whose group ID
        ' is '-1' remain visible.
        If Filter <> "" Then
            Filter = "(" + Filter.Substring(0, Filter.Length - 1) + ")"
        Else
            Filter = "('-1')"
        End If

        Filter = " s_ProductGroupID IN " & Filter
        Dim dtobj As DataTable = CType(Me.GridObject.DataSource, DataTable)


        If dtobj Is Nothing = True Then Exit Sub

        ' The filter only hides rows in the default view. Hidden products keep their IsSelect
        ' values in the table that is later passed to UpdateProductSelected.
        dtobj.DefaultView.RowFilter = Filter

    End Sub

    Private Sub bObj__errorRaise(ByVal messege As String) Handles bObj._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub


    Private Sub GridGroup_CellChange(sender As Object, e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GridGroup.CellChange
        ' Only edits to the IsSelect column trigger a refilter. FilterGroup commits the row first,
        ' because the edited value may not be in the table yet.
        If e.Cell.Column.Key.ToLower = "isselect" Then
            FilterGroup()
        End If
    End Sub

    Private Sub GridGroup_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridGroup.InitializeLayout
        Dim vt As Integer
        ' Every column is hidden first, so only the columns revealed below appear, in the order
        ' set by vt.
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        vt = 0
        With e.Layout.Bands(0)
            .Columns("IsSelect").Hidden = False
            .Columns("IsSelect").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
            .Columns("IsSelect").Header.Caption = "Chọn"
            .Columns("IsSelect").TabStop = True
            .Columns("IsSelect").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("IsSelect").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center

            .Columns("IsSelect").Header.VisiblePosition = vt
            .Columns("IsSelect").Width = 50
            vt = vt + 1

            .Columns("s_Name").Hidden = False
            .Columns("s_Name").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            .Columns("s_Name").Header.Caption = "Tên nhóm"
            .Columns("s_Name").TabStop = True
            .Columns("s_Name").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            .Columns("s_Name").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            .Columns("s_Name").Header.VisiblePosition = vt

        End With
    End Sub
    Private Sub GridObject_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridObject.InitializeLayout
        Dim vt As Integer
        If e.Layout.Bands(0).Columns("s_Product_ID").Key.ToLower = "s_Product_ID".ToLower = False Then
            clsuf.FormatGridFromDB(Me.Name, Me.GridObject, m_Lang)
            Exit Sub
        End If

        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        vt = 0
        With e.Layout.Bands(0)
            .Columns("IsSelect").Hidden = False
            .Columns("IsSelect").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
            .Columns("IsSelect").Header.Caption = "Chọn"
            .Columns("IsSelect").TabStop = True
            .Columns("IsSelect").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("IsSelect").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("IsSelect").Header.VisiblePosition = vt
            .Columns("IsSelect").Width = 50
            vt = vt + 1

            .Columns("s_Product_ID").Hidden = False
            .Columns("s_Product_ID").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            .Columns("s_Product_ID").Header.Caption = "Mã hàng"
            .Columns("s_Product_ID").TabStop = False
            .Columns("s_Product_ID").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            .Columns("s_Product_ID").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            .Columns("s_Product_ID").Header.VisiblePosition = vt
            .Columns("s_Product_ID").Width = 100
            vt = vt + 1

            .Columns("s_Name").Hidden = False
            .Columns("s_Name").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            .Columns("s_Name").Header.Caption = "Tên hàng"
            .Columns("s_Name").TabStop = False
            .Columns("s_Name").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            .Columns("s_Name").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            .Columns("s_Name").Header.VisiblePosition = vt

            ' The last visible column, the name, stretches to fill the remaining grid width.
            GridObject.DisplayLayout.AutoFitStyle = AutoFitStyle.ExtendLastColumn
        End With
    End Sub
    Private Sub GridObject_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridObject.KeyDown
        ' Ctrl+Z opens the grid formatting dialog for this form's product grid in the current
        ' language.
        If e.Control = True And e.KeyCode = Keys.Z Then
            Using frm As New FrmFormatUltraGrid(Me.Name, GridObject, m_Lang)
                frm.ShowDialog()
            End Using

        End If
    End Sub

    Private Sub bntOK_Click(sender As Object, e As EventArgs) Handles bntOK.Click

        ' Both grids' active rows are committed so that unfinished checkbox edits are included in
        ' the tables being saved.
        Dim row As UltraGridRow = GridGroup.ActiveRow
        If Not (row Is Nothing) AndAlso row.Index <> -1 AndAlso row.IsDataRow Then
            row.Update()
        End If
        row = GridObject.ActiveRow
        If Not (row Is Nothing) AndAlso row.Index <> -1 AndAlso row.IsDataRow Then
            row.Update()
        End If


        Dim dt As DataTable = CType(GridGroup.DataSource, DataTable)

        Dim dtObj As DataTable = CType(GridObject.DataSource, DataTable)
        If dt Is Nothing = True Then Exit Sub
        If dtObj Is Nothing = True Then Exit Sub
        ' Group selections are saved first, then products together with the group table. If either
        ' call returns False, the form stays open and fOK remains False.
        If bObj.UpdateProductGroupSelected(m_CPUID, dt) = False Then Exit Sub
        If bObj.UpdateProductSelected(m_CPUID, dt, dtObj) = False Then Exit Sub

        fOK = True
        Me.Close()
    End Sub


    Private Sub ChSelectGroup_CheckedChanged(sender As Object, e As EventArgs) Handles ChSelectGroup.CheckedChanged
        Dim dt As DataTable = CType(GridGroup.DataSource, DataTable)
        If dt Is Nothing = True Then Exit Sub

        ' Writes IsSelect straight into the table rows and then rebuilds the product filter from
        ' the new ticks.
        For Each r As DataRow In dt.Rows
            r.Item("IsSelect") = ChSelectGroup.Checked
        Next
        FilterGroup()
    End Sub

    Private Sub chSelectObj_CheckedChanged(sender As Object, e As EventArgs) Handles chSelectObj.CheckedChanged
        ' Unlike the group checkbox, this works through the grid's rows and commits each one so
        ' the value reaches the bound table.
        For Each r As UltraGridRow In GridObject.Rows
            r.Cells("IsSelect").Value = chSelectObj.Checked
            r.Update()
        Next
    End Sub
End Class
