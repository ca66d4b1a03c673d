Imports TorbeVia.BLL
''' <summary>
''' The product lines of the chosen sales orders (IDs joined by ";") as they would go onto a VAT
''' invoice; "Tạo hóa đơn" opens the VAT invoice of these orders.
''' </summary>
Public Class frmSelectProductVAT
    Inherits System.Windows.Forms.Form
    Private WithEvents Grid As New Infragistics.Win.UltraWinGrid.UltraGrid With {.Dock = DockStyle.Fill, .Name = "Grid"}
    Private WithEvents btnVAT As New Button With {.Text = "Tạo hóa đơn", .AutoSize = True}
    Private WithEvents btnClose As New Button With {.Text = "Đóng"}
    ''' <summary>
    ''' Holds the order IDs with trailing ";" removed. It stays "" with the parameterless
    ''' constructor, and then btnVAT does nothing.
    ''' </summary>
    Private sOrderID As String = ""

    Public Sub New()
        Dim pnl As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 34, .FlowDirection = FlowDirection.RightToLeft}
        pnl.Controls.AddRange(New Control() {btnClose, btnVAT})
        Me.Controls.Add(Grid)
        Me.Controls.Add(pnl)
        Me.Name = "frmSelectProductVAT"
        Me.Text = "Hàng hóa xuất hóa đơn VAT"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ClientSize = New Size(760, 480)
    End Sub

    ''' <summary>
    ''' TrimEnd removes every trailing semicolon, so "A;B;;" becomes "A;B" while inner separators
    ''' stay.
    ''' </summary>
    Public Sub New(ByVal s_OrderID As String)
        Me.New()
        sOrderID = s_OrderID.TrimEnd(";"c)
    End Sub

    ''' <summary>
    ''' The product lines are fetched when the form loads, not in the constructor.
    ''' </summary>
    Private Sub frm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        SetInfoTitle(Me, Me.Text)
        Grid.DataSource = New B_VAT().getProductDetail(sOrderID)
    End Sub

    ''' <summary>
    ''' InitializeLayout fires when a data source is bound, so the saved grid format is applied to
    ''' the loaded lines.
    ''' </summary>
    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
    End Sub

    ''' <summary>
    ''' ShowForm is given an empty second argument, so frmServicesPS uses these order IDs. It runs
    ''' modally, so this form closes only after the invoice form has closed.
    ''' </summary>
    Private Sub btnVAT_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnVAT.Click
        If sOrderID = "" Then Exit Sub
        Dim f As New frmServicesPS
        f.ShowForm(sOrderID, "")
        Me.Close()
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
