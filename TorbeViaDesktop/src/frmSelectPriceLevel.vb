' Shows a modal dialog for picking a price level from a combo filled with the list from
' `b.getList()`. `ShowForm` blocks on `ShowDialog`, then returns `st`, which only the save button
' changes, so any other way of closing returns "-1".
Imports TorbeVia.Model
Imports TorbeVia.BLL


Public Class frmSelectPriceLevel
    Private WithEvents b As New BPriceLevel
    ''' <summary>
    ''' Stays "-1" unless a value is saved.
    ''' </summary>
    Private st As String = "-1"
    Public Function ShowForm() As String
        Me.ShowDialog()
        Return st
    End Function
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub
    Private Sub frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetInfoTitle(Me, "")
        Me.cbo.DisplayMember = "s_Name"
        Me.cbo.ValueMember = "s_ID"
        Me.cbo.DataSource = b.getList()
        AddHandler Me.cbo.KeyUp, AddressOf Ultracombo_KeyUp
        AddHandler Me.cbo.AfterCloseUp, AddressOf Ultracombo_AfterCloseUp
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' A null combo value keeps the "-1" default.
        If Me.cbo.Value Is Nothing = False Then st = Me.cbo.Value
        Me.Close()
    End Sub


    Private Sub cbo_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cbo.InitializeLayout
        ' Hides every column, then shows `s_Name` again, so the dropdown lists only names.
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
    End Sub
End Class
