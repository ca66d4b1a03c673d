' Modal picker: on load the grid is bound to the list from B_Thethanhvien, and a double-clicked
' row is found in that bound table by its s_ID and returned from ShowForm once the dialog closes.
' Errors the data object raises appear as message boxes.
Imports TorbeVia.BLL
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.Ulti
Imports System.Windows.Forms

Public Class frmSelectObject
    Private WithEvents cls As New B_Thethanhvien
    Private dr As DataRow = Nothing

#Region "Function"
    ''' <summary>
    ''' Blocks until the dialog closes and returns Nothing unless a double-click matched a row,
    ''' since only that sets dr.
    ''' </summary>
    Public Function ShowForm() As DataRow
        Me.ShowDialog()
        Return dr
    End Function

    Private Sub cls__errorRaise(ByVal messege As String) Handles cls._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub

#End Region
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call ClearMemoryUses()
    End Sub
    Private Sub frmSelectObject_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call SetInfoTitle(Me, "")
        Grid.DataSource = cls.getListObject()
    End Sub
    Private Sub Grid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles Grid.DoubleClickRow
        If Grid.ActiveRow Is Nothing OrElse Grid.ActiveRow.Index = -1 Then Exit Sub
        Dim dt As DataTable = Grid.DataSource
        ' Apostrophes are doubled so the ID stays a valid filter literal, e.g. O'1 becomes
        ' s_ID='O''1'.
        Dim rows() As DataRow = dt.Select("s_ID='" & Grid.ActiveRow.Cells("s_ID").Value.ToString.Replace("'", "''") & "'")
        If rows.Length > 0 Then
            dr = rows(0)
            Me.Close()
        End If
    End Sub
    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        ' The column is hidden from view but is still read as the lookup key on double-click.
        e.Layout.Bands(0).Columns("s_ID").Hidden = True
        clsuf.FormatGridFromDB(Me.Name, sender, 1)
    End Sub
    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        ' Ctrl+Z opens the layout editor for this form's grid.
        If e.Control AndAlso e.KeyCode = Keys.Z Then
            Dim frm As New FrmFormatUltraGrid(Me.Name, sender, m_Lang)
            frm.ShowDialog()
            frm.Dispose()
        End If
    End Sub
End Class
