Imports TorbeVia.BLL
''' <summary>What a customer bought in a period (BOrder.getHisSale), newest period a month back.</summary>
Public Class frmHisSale
    Inherits System.Windows.Forms.Form
    Private WithEvents Grid As New Infragistics.Win.UltraWinGrid.UltraGrid With {.Dock = DockStyle.Fill, .Name = "Grid"}
    ''' <summary>
    ''' The default range runs from one month before today to today, and ShowForm's first load uses
    ''' it.
    ''' </summary>
    Private dtFrom As New DateTimePicker With {.Format = DateTimePickerFormat.Short, .Value = Today.AddMonths(-1)}
    Private dtTo As New DateTimePicker With {.Format = DateTimePickerFormat.Short, .Value = Today}
    Private WithEvents btnView As New Button With {.Text = "Xem"}
    ''' <summary>
    ''' Customer whose purchases are listed. ShowForm sets it and every reload reuses it, so View
    ''' changes only the dates.
    ''' </summary>
    Private sObjectID As String = ""

    Public Sub New()
        Dim pnl As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 32}
        pnl.Controls.AddRange(New Control() {New Label With {.Text = "Từ ngày", .AutoSize = True, .Margin = New Padding(3, 8, 3, 3)}, dtFrom, _
                                             New Label With {.Text = "Đến ngày", .AutoSize = True, .Margin = New Padding(3, 8, 3, 3)}, dtTo, btnView})
        Me.Controls.Add(Grid)
        ' Added after the grid, so the top panel docks first and the grid fills the space below
        ' it.
        Me.Controls.Add(pnl)
        Me.Name = "frmHisSale"
        Me.Text = "Lịch sử mua hàng"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ClientSize = New Size(760, 480)
    End Sub

    Public Sub ShowForm(ByVal ObjectID As Object)
        ' A null customer becomes "" before it reaches the query.
        sObjectID = IsNull(ObjectID, "").ToString
        ' Loads before ShowDialog, so the grid already has rows when it appears.
        LoadList()
        Me.ShowDialog()
    End Sub

    Private Sub LoadList()
        ' .Date strips the time of day from both pickers, so only calendar days are passed.
        Grid.DataSource = New BOrder().getHisSale(dtFrom.Value.Date, dtTo.Value.Date, sObjectID)
    End Sub

    Private Sub btnView_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnView.Click
        LoadList()
    End Sub

    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        ' The form's Name from the constructor is passed along, so renaming the form changes which
        ' layout is requested.
        clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
    End Sub
End Class
