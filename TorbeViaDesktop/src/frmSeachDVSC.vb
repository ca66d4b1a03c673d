Imports TorbeVia.BLL
Imports TorbeVia.Model
''' <summary>
''' Picks a repair service (Ls_DVSC): showForm returns its name (s_Name) and price (m_Exchange),
''' or Nothing when closed without a choice.
''' </summary>
Public Class frmSeachDVSC
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' The grid is created in code and filled when the form loads. Double-clicking a data row
    ''' copies its Name and Price into mItem and closes the form. showForm waits in ShowDialog until
    ''' the form closes, then returns mItem.
    ''' </summary>
    Private WithEvents Grid As New Infragistics.Win.UltraWinGrid.UltraGrid With {.Dock = DockStyle.Fill, .Name = "Grid"}
    Private mItem As MOtherItem = Nothing

    Public Sub New()
        Me.Controls.Add(Grid)
        Me.Name = "frmSeachDVSC"
        Me.Text = "Chọn dịch vụ sửa chữa"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ClientSize = New Size(480, 400)
    End Sub

    Public Function showForm() As MOtherItem
        Me.ShowDialog()
        Return mItem
    End Function

    Private Sub frm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        SetInfoTitle(Me, Me.Text)
        Grid.DataSource = New BProduct().DanhmucDVSC()
    End Sub

    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles Grid.DoubleClick
        Dim r As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
        ' A double-click with no usable active row leaves mItem as Nothing, so showForm reports no
        ' choice.
        If r Is Nothing OrElse r.Index = -1 Then Exit Sub
        mItem = New MOtherItem
        mItem.s_Name = IsNull(r.Cells("Name").Value, "")
        ' A null name becomes an empty string and a null price becomes 0.
        mItem.m_Exchange = IsNull(r.Cells("Price").Value, 0)
        Me.Close()
    End Sub
End Class
