' Shows a four-grid dashboard filled from one DataSet that b.TongHopKinhDoanh returns for the
' server date and a row limit. loadList is the only path that fills the grids. It runs once when
' Timer1 first ticks, on F5, and after a product or order editor opened by a double-click closes
' with a non-empty return code. Each grid's layout is formatted from stored settings only the
' first time it initialises. Ctrl+Z on any grid opens a dialog for editing that grid's layout.
Imports TorbeVia.BLL
Public Class frmTotal
    ''' <summary>
    ''' One formatter instance serves all four InitializeLayout handlers.
    ''' </summary>
    Private clsuf As New Ulti.ClsFormatUltraGrid
    ''' <summary>
    ''' Declared WithEvents so that b._errorRaise reaches b__errorRaise, and so that errors from the
    ''' business layer appear as message boxes.
    ''' </summary>
    Private WithEvents b As BPublic = New BPublic
    ''' <summary>
    ''' Passed to TongHopKinhDoanh as the row count. The label fallback texts set in Load also
    ''' contain 10, so changing this value alone leaves them unchanged.
    ''' </summary>
    Private topIndex As Integer = 10
    ''' <summary>
    ''' These four flags make each grid's FormatGridFromDB run once. InitializeLayout can fire again
    ''' each time loadList rebinds a DataSource, and without the flags the stored layout would be
    ''' reapplied on every refresh.
    ''' </summary>
    Private fgridStockMin As Boolean = False
    Private fgridStockMax As Boolean = False
    Private fgridOrderMax As Boolean = False
    Private fgridProSaleMax As Boolean = False

    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        ModMain.ShowMsg(messege, "Thông báo")
    End Sub

    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ModMain.ClearMemoryUses()
    End Sub

    ''' <summary>
    ''' Despite its name, this handler is bound to KeyDown. F5 forces a refresh.
    ''' </summary>
    Private Sub frmTotal_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F5 Then loadList()
    End Sub

    ''' <summary>
    ''' Load only sets the title and captions and fetches no data. The first load comes from Timer1
    ''' or F5.
    ''' </summary>
    Private Sub frmTotal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ModMain.SetInfoTitle(Me, "")
        Me.Text = "Dashboard"
        UltraLabel2.Text = TextMultiLang(m_Lang, "10 mặt hàng tồn kho ít nhất", 1658)
        UltraLabel1.Text = TextMultiLang(m_Lang, "10 mặt hàng tồn kho nhiều nhất", 1659)
        UltraLabel4.Text = TextMultiLang(m_Lang, "10 đơn hàng có giá trị lớn nhất", 1660)
        UltraLabel3.Text = TextMultiLang(m_Lang, "10 mặt hàng bán nhiều nhất", 1661)
    End Sub
    ''' <summary>
    ''' The table order is fixed: table 0 fills gridProSaleMax, 1 fills gridOrderMax, 2 fills
    ''' gridStockMax and 3 fills gridStockMin. The DataSet must hold at least four tables, or
    ''' Tables(3) throws. When ds is Nothing, every grid keeps its previous data.
    ''' </summary>
    Public Sub loadList()
        Dim ds As DataSet = b.TongHopKinhDoanh(ModMain.ngayserver(), topIndex)
        If Not IsNothing(ds) Then
            gridProSaleMax.DataSource = ds.Tables(0)
            gridOrderMax.DataSource = ds.Tables(1)
            gridStockMax.DataSource = ds.Tables(2)
            gridStockMin.DataSource = ds.Tables(3)
        End If
    End Sub

    ''' <summary>
    ''' The form's Name is the layout key shared by all four grids. The grid object passed in is
    ''' what separates their settings.
    ''' </summary>
    Private Sub gridStockMin_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles gridStockMin.InitializeLayout
        If fgridStockMin = True Then Exit Sub
        fgridStockMin = True
        clsuf.FormatGridFromDB(Name, gridStockMin, m_Lang)
    End Sub
    Private Sub gridStockMax_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles gridStockMax.InitializeLayout
        If fgridStockMax = True Then Exit Sub
        fgridStockMax = True
        clsuf.FormatGridFromDB(Name, gridStockMax, m_Lang)
    End Sub
    Private Sub gridOrderMax_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles gridOrderMax.InitializeLayout
        If fgridOrderMax = True Then Exit Sub
        fgridOrderMax = True
        clsuf.FormatGridFromDB(Name, gridOrderMax, m_Lang)
    End Sub
    Private Sub gridProSaleMax_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles gridProSaleMax.InitializeLayout
        If fgridProSaleMax = True Then Exit Sub
        fgridProSaleMax = True
        clsuf.FormatGridFromDB(Name, gridProSaleMax, m_Lang)
    End Sub

    ''' <summary>
    ''' Ctrl+Z opens a modal layout editor for this grid, keyed by the form name and the current
    ''' language.
    ''' </summary>
    Private Sub gridStockMin_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gridStockMin.KeyUp
        If e.Control = True Then
            If e.KeyCode = Keys.Z Then
                Dim frm As New Ulti.FrmFormatUltraGrid(Name, gridStockMin, m_Lang)
                frm.ShowDialog()
            End If
        End If
    End Sub
    Private Sub gridStockMax_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gridStockMax.KeyUp
        If e.Control = True Then
            If e.KeyCode = Keys.Z Then
                Dim frm As New Ulti.FrmFormatUltraGrid(Name, gridStockMax, m_Lang)
                frm.ShowDialog()
            End If
        End If
    End Sub
    Private Sub gridOrderMax_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gridOrderMax.KeyUp
        If e.Control = True Then
            If e.KeyCode = Keys.Z Then
                Dim frm As New Ulti.FrmFormatUltraGrid(Name, gridOrderMax, m_Lang)
                frm.ShowDialog()
            End If
        End If
    End Sub
    Private Sub gridProSaleMax_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gridProSaleMax.KeyUp
        If e.Control = True Then
            If e.KeyCode = Keys.Z Then
                Dim frm As New Ulti.FrmFormatUltraGrid(Name, gridProSaleMax, m_Lang)
                frm.ShowDialog()
            End If
        End If
    End Sub
    ''' <summary>
    ''' ShowDialog(True) returns a string here. The dashboard is reloaded only when that string is
    ''' non-empty, so closing the dialog with an empty code leaves the grids untouched.
    ''' </summary>
    Private Sub loadProductById(productId As String)
        Dim frm As New FrmNewProduct
        frm.LoadInfo(productId)
        Dim strReturnCode As String = frm.ShowDialog(True)
        If strReturnCode <> "" Then loadList()
    End Sub
    ''' <summary>
    ''' mbc.isShowPOS chooses between the POS order form and the standard order form. Each reports
    ''' through its own return string, and any non-empty value triggers a reload.
    ''' </summary>
    Private Sub loadOrderById(orderId As String)
        If mbc.isShowPOS Then
            Dim frm As New frmNewOrderPOS
            frm.loadEdit(orderId, False, False)
            Dim strReturncode As String = frm.ShowForm(False)
            If Not strReturncode = "" Then
                loadList()
            End If
        Else
            Dim frm As New FrmNewOrder
            frm.LoadInfo(orderId, 0, False, Nothing)
            Dim strReturnCode As String = frm.ShowDialog(True)
            If strReturnCode <> "" Then loadList()
        End If
    End Sub
    ''' <summary>
    ''' The string "-1" is converted for comparison with the integer Index, so rows whose Index is
    ''' -1 are ignored. Every bound table must contain an s_ID column, or the Cells lookup fails.
    ''' </summary>
    Private Sub gridStockMin_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridStockMin.DoubleClick
        Dim row = gridStockMin.ActiveRow
        If Not IsNothing(row) AndAlso row.Index <> "-1" Then
            Dim PkItem As String = CType(row.Cells("s_ID").Value, String)
            loadProductById(PkItem)
        End If
    End Sub
    Private Sub gridStockMax_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridStockMax.DoubleClick
        Dim row = gridStockMax.ActiveRow
        If Not IsNothing(row) AndAlso row.Index <> "-1" Then
            Dim PkItem As String = CType(row.Cells("s_ID").Value, String)
            loadProductById(PkItem)
        End If
    End Sub
    ''' <summary>
    ''' In this grid, s_ID identifies an order rather than a product, so it goes to loadOrderById.
    ''' </summary>
    Private Sub gridOrderMax_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridOrderMax.DoubleClick
        Dim row = gridOrderMax.ActiveRow
        If Not IsNothing(row) AndAlso row.Index <> "-1" Then
            Dim PkItem As String = CType(row.Cells("s_ID").Value, String)
            loadOrderById(PkItem)
        End If
    End Sub
    Private Sub gridProSaleMax_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridProSaleMax.DoubleClick
        Dim row = gridProSaleMax.ActiveRow
        If Not IsNothing(row) AndAlso row.Index <> "-1" Then
            Dim PkItem As String = CType(row.Cells("s_ID").Value, String)
            loadProductById(PkItem)
        End If
    End Sub

    ''' <summary>
    ''' The timer disables itself before loading, so each time it is enabled it loads the dashboard
    ''' once instead of on every interval.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        loadList()
    End Sub

End Class
