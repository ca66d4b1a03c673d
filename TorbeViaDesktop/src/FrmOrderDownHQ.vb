' Lists orders downloaded from headquarters, but only when m_isSendHQ is set. The downloaded
' DataSet's first table is the grid's source, and its second table is joined to it by the REF
' relation on s_ID = s_OrderID, so the second table's rows appear as child rows.
Imports TorbeVia.Model
Imports TorbeVia.BLL

Public Class FrmOrderDownHQ

    Private Sub FrmOrderDownHQ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = m_sysColor
        Me.Text = Formtitle
        Me.Icon = My.Resources.TorbeVia_logo

        Dim ds As DataSet

        If m_isSendHQ = False Then Exit Sub

        ds = clsUploadHQ.DownLoadOrder
        ds.Relations.Add("REF", ds.Tables(0).Columns("s_ID"), ds.Tables(1).Columns("s_OrderID"))

        Grid.DataSource = ds.Tables(0)

    End Sub

    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
        Dim b As BOrder
        Dim frm As FrmNewOrder
        Dim record As MLS_Order

        row = Grid.ActiveRow
        If row Is Nothing OrElse row.Index = -1 Then Exit Sub
        frm = New FrmNewOrder
        record = New MLS_Order
        b = New BOrder
        ' Double-clicking an active row prepares a FrmNewOrder loaded with an empty MLS_Order
        ' record.
        frm.LoadInfo("", 0, False, record)

    End Sub
End Class
