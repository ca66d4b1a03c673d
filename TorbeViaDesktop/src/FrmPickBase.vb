''' <summary>
''' What the small pickers share: a grid of rows filtered as the user types in the search box;
''' Enter or a double-click picks the active row and PickRow returns its KeyColumn ("" when the
''' window closes without a pick).
''' </summary>
Public Class FrmPickBase
    Inherits System.Windows.Forms.Form
    Protected KeyColumn As String = "s_ID"
    Protected SearchColumns() As String = {"s_Name"}
    Protected WithEvents txtSearch As New TextBox With {.Dock = DockStyle.Top}
    Protected WithEvents Grid As New Infragistics.Win.UltraWinGrid.UltraGrid With {.Dock = DockStyle.Fill, .Name = "Grid"}
    Private sPick As String = ""
    Private tb As DataTable

    Public Sub New()
        Me.Controls.Add(Grid)
        Me.Controls.Add(txtSearch)
        Me.KeyPreview = True
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ClientSize = New Size(640, 440)
    End Sub

    ''' <summary>Shows the rows of table, the search box holding sSearch; the key picked.</summary>
    Protected Function PickRow(ByVal table As DataTable, ByVal sSearch As String) As String
        tb = table
        Grid.DataSource = tb
        txtSearch.Text = sSearch
        Me.ShowDialog()
        Return sPick
    End Function

    Private Sub txtSearch_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtSearch.TextChanged
        If tb Is Nothing Then Exit Sub
        Dim s As String = ReplaceSpecialCharacter(txtSearch.Text.Trim).Replace("'", "''")
        Dim parts As New List(Of String)
        For Each c As String In SearchColumns
            If tb.Columns.Contains(c) Then parts.Add("Convert([" & c & "],'System.String') LIKE '%" & s & "%'")
        Next
        tb.DefaultView.RowFilter = If(s = "" OrElse parts.Count = 0, "", String.Join(" OR ", parts))
    End Sub

    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
    End Sub

    Private Sub Pick()
        Dim r As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
        If r Is Nothing OrElse r.Index = -1 Then Exit Sub
        sPick = IsNull(r.Cells(KeyColumn).Value, "").ToString
        Me.Close()
    End Sub

    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles Grid.DoubleClick
        Pick()
    End Sub

    Private Sub frm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter : Pick()
            Case Keys.Escape : Me.Close()
            Case Keys.Down : If txtSearch.Focused Then Grid.Focus()
        End Select
    End Sub
End Class
