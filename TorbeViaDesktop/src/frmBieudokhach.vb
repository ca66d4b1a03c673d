' Lets the user chart report data over a date range, optionally narrowed to one object group and
' one object, and print the chart. On load the group combo gets a leading select-all row and the
' dates default to the current month, then a refresh is forced so the chart is filled at once.
' Choosing a group saves it to settings and reloads the object combo for that group; typing in the
' object combo refilters it by the chosen group. Refresh checks the date range against the chart
' type before calling the report layer, whose errors come back through an event.
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.UltraChart.Core.Layers
Imports Infragistics.UltraChart.Resources.Appearance
Imports Infragistics.UltraChart.Data
Imports Infragistics.UltraChart.Core.Primitives
Imports Infragistics.UltraChart.Shared.Styles

Public Class frmBieudokhach
    ''' <summary>
    ''' Declared WithEvents so the report layer's error event reaches the handler below.
    ''' </summary>
    Private WithEvents cls As New TorbeVia.BLL.B_ReportOfOrder
    Dim clsu As New TorbeVia.Ulti.ClsUti

#Region "Event"
    ''' <summary>
    ''' Errors raised inside the report layer are shown here rather than thrown to the caller.
    ''' </summary>
    Private Sub cls__errorRaise(ByVal messege As String) Handles cls._errorRaise
        ShowMsg(messege, m_MsgCaption)
    End Sub
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub
    Private Sub frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        SetInfoTitle(Me, "")
        Dim clsBGroup As New BLL.BObjectGroups

        cboObjectGroup.ValueMember = "s_ID"
        cboObjectGroup.DisplayMember = "s_Name"
        Dim dtGroup As DataTable = clsBGroup.getList
        If Not IsNothing(dtGroup) Then
            Dim rSearch As DataRow
            ' A leading row with an empty s_ID acts as the select-all choice, so an empty group
            ' value means no group filter.
            rSearch = dtGroup.NewRow
            rSearch("s_ID") = ""
            rSearch("s_ObjectGroup_ID") = m_SelectAll
            rSearch("s_Name") = m_SelectAll
            dtGroup.Rows.InsertAt(rSearch, 0)
        End If
        cboObjectGroup.DataSource = dtGroup
        If cboObjectGroup.Rows.Count > 0 Then cboObjectGroup.Rows(0).Activated = True

        Dim dNgayHT As Date = ngayserver()
        dtTo.Value = ngayserver()
        ' Start date becomes the first of the server month, e.g. the 15th gives AddDays(1 - 15) =
        ' AddDays(-14), which is the 1st.
        dtFrom.Value = dNgayHT.AddDays(1 - dNgayHT.Day)

        cboType.SelectedIndex = 0

        ' Running the refresh handler here draws the chart as soon as the form opens.
        bntRefresh.PerformClick()

    End Sub
    Private Sub cboType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboType.SelectedIndexChanged
    End Sub
    Private Sub btnprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnprint.Click
        Dim frm As New frmSelectPrint
        Dim s As String = frm.ShowForm
        ' An empty printer name from the selection form means the user cancelled.
        If s = "" Then Exit Sub
        Dim newPrinterSettings As New System.Drawing.Printing.PrinterSettings
        newPrinterSettings.PrinterName = s
        Dim newPageSettings As New System.Drawing.Printing.PageSettings
        newPageSettings.Landscape = True
        chart.PrintChart(newPrinterSettings, newPageSettings)
    End Sub
    Private Sub bntRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntRefresh.Click
        ' Type index 0 must stay within one month and any other type within one year; refresh
        ' stops if DateDiffM reports a difference.
        If cboType.SelectedIndex = 0 Then
            Dim value As Integer = DateDiffM("month", dtFrom.Value, dtTo.Value)
            If value <> 0 Then
                ShowMsg("Chỉ xem dữ liệu trong tháng", m_MsgCaption)
                dtTo.Focus()
                Exit Sub
            End If
        Else
            Dim value As Integer = DateDiffM("year", dtFrom.Value, dtTo.Value)
            If value <> 0 Then
                ShowMsg("Chỉ xem dữ liệu trong năm", m_MsgCaption)
                dtTo.Focus()
                Exit Sub
            End If
        End If

        ' An unset combo or the select-all row both give an empty string, which is passed on as no
        ' filter.
        Dim strObject As String = ""
        If Not CmbObject.Value Is Nothing Then strObject = CmbObject.Value

        Dim strGroup As String = ""
        If Not cboObjectGroup.Value Is Nothing Then strGroup = cboObjectGroup.Value

        Dim dt As DataTable = cls.rptChartKhachhang(dtFrom.Value, dtTo.Value, strGroup, strObject, cboType.SelectedIndex)

        If dt Is Nothing = False Then
            chart.DataSource = dt
            Dim f As New Infragistics.UltraChart.Resources.Appearance.ChartTextAppearance
            f.ChartTextFont = New Font("Arial", 10)
            ' Labels show each value with thousands separators and up to two decimals, e.g. 1234.5
            ' shows as 1,234.5.
            f.ItemFormatString = "<DATA_VALUE_ITEM:#,##0.##>"
            f.FontColor = Color.Black
            f.Visible = True
            f.Row = -2
            f.Column = -2
            f.PositionFromRadius = 100
            f.HorizontalAlign = StringAlignment.Center
            f.VerticalAlign = StringAlignment.Near
            ' Clearing first keeps repeated refreshes from stacking duplicate labels.
            chart.ColumnChart.ChartText.Clear()
            chart.ColumnChart.ChartText.Add(f)
        End If
    End Sub
    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs)
    End Sub
    Private Sub txtTOP_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim val As Integer = Asc(e.KeyChar)
        clsu.TextBox_KeyPress(val, sender)
        ' A zero code after the helper runs means the key is rejected, so it is marked handled and
        ' not typed.
        If val = 0 Then e.Handled = True

    End Sub
    Private Sub txtTOP_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        clsu.TextBox_Change(m_strFormatNum, sender)
    End Sub
    Private Sub cboObject_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles CmbObject.InitializeLayout
        ' All columns are hidden first so only the name and code columns show in the dropdown.
        For col As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(col).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
        e.Layout.Bands(0).Columns("s_Object_ID").Hidden = False
        e.Layout.Bands(0).Columns("s_Object_ID").Width = 80
    End Sub
    Private Sub cboObjectGroup_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cboObjectGroup.InitializeLayout
        For col As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(col).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
    End Sub
    Private Sub cboObjectGroup_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObjectGroup.ValueChanged

        If cboObjectGroup.Value Is Nothing Then Exit Sub
        ' The chosen group is remembered in user settings before the object list is rebuilt for
        ' it.
        If Not cboObjectGroup.Value Is Nothing Then My.Settings.GroupObjReportOfOrder = cboObjectGroup.Value
        LoadObject(cboObjectGroup.Value)
    End Sub
    Private Sub LoadObject(ByVal GroupID As String)
        Dim clsBObject As New BLL.BObject

        CmbObject.ValueMember = "s_ID"
        CmbObject.DisplayMember = "s_Name"
        ' The select-all row added below uses an empty s_ID, so choosing it sends no object filter
        ' to the report.
        Dim dtObject As DataTable = New BLL.BIncome().getListObject(GroupID, 1)
        If Not IsNothing(dtObject) Then
            Dim rSearch As DataRow
            rSearch = dtObject.NewRow
            rSearch("s_ID") = ""
            rSearch("s_Object_ID") = m_SelectAll
            rSearch("s_Name") = m_SelectAll
            rSearch("b_Customer") = True
            rSearch("b_Supplier") = True
            dtObject.Rows.InsertAt(rSearch, 0)
        End If
        CmbObject.DataSource = dtObject
        ' With no rows, the leftover text is cleared so it does not trip the validation check
        ' below.
        If CmbObject.Rows.Count > 0 Then
            CmbObject.Rows(0).Selected = True
        Else
            CmbObject.Text = ""
        End If
    End Sub
    Private Sub CmbObject_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbObject.KeyUp
        Dim cbo As Infragistics.Win.UltraWinGrid.UltraCombo = sender
        ' Enter is ignored so it can confirm a choice without refiltering; arrow keys also skip
        ' filtering to allow moving through the list.
        If e.KeyCode = Keys.Enter Then Exit Sub

        If CmbObject.IsDroppedDown = False Then CmbObject.ToggleDropdown()
        Select Case e.KeyCode
            Case Keys.Back, Keys.Delete
                FilterOwnerCombo(cbo, getFilterGroupObject)
            Case Keys.Escape
                CmbObject.Text = ""
                FilterOwnerCombo(cbo, getFilterGroupObject)
            Case Keys.Left, Keys.Up, Keys.Right, Keys.Down
                Exit Sub
            Case Else
                FilterOwnerCombo(cbo, getFilterGroupObject)
        End Select
    End Sub
    Private Sub CmbObject_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbObject.Validated
        ' Text typed in without matching any row is refused, and focus returns to the combo.
        If CmbObject.SelectedRow Is Nothing AndAlso CmbObject.Text.Trim <> "" Then
            MessageBox.Show("Khách hàng " & My.Resources.ResBMS.Info, "TorbeVia", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            CmbObject.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Builds the row filter for the object combo, e.g. group G1 gives b_valid=true and
    ''' s_ID-of-group 'G1', and a group named O'Neil becomes 'O''Neil' so the quote stays inside the
    ''' literal.
    ''' </summary>
    Private Function getFilterGroupObject() As String
        Dim filter As String = "b_valid=true"
        If Not cboObjectGroup.Value Is Nothing Then
            If cboObjectGroup.Value <> "" Then
                filter &= " and s_ObjectGroup_ID='" & cboObjectGroup.Value.ToString.Replace("'", "''") & "'"
            Else
                ' For the select-all group, and when no group is set, the filter is empty, which
                ' also drops the b_valid condition.
                filter = ""
            End If
        Else
            filter = ""
        End If
        Return filter
    End Function

#End Region
    Private Sub ChLegen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChLegend.CheckedChanged
        ' The legend follows the checkbox directly; no refresh is needed.
        chart.Legend.Visible = ChLegend.Checked
    End Sub
End Class
