' Shows the photos of one product in a grid, where the user can delete a photo with a button
' column or double-click an image to open it in a separate viewer form. ShowForm stores the
' product ID, loads the list, then shows the form modally. When the dialog closes, ShowForm saves
' the first row's height to settings so the next layout reuses it. Loadlist refreshes arr, which
' is shared by the grid binding and the double-click viewer. The fGird flag makes the grid layout
' setup run only once per form.
Imports TorbeVia.Model

Public Class frmProductPhoto

    Private WithEvents b As New TorbeVia.BLL.BProduct

    ''' <summary>
    ''' Any message delivered through the _errorRaise event is shown in a message box.
    ''' </summary>
    Private Sub b__errorRaise(ByVal message As String) Handles b._errorRaise
        ModMain.ShowMsg(message, "Thông báo")
    End Sub

    ''' <summary>
    ''' Set only by ShowForm, so a reload after a delete still targets the same product.
    ''' </summary>
    Private _ProID As String = ""
    ''' <summary>
    ''' Rebinding after a delete raises InitializeLayout again, and this flag stops the setup from
    ''' hiding columns and resetting row height a second time.
    ''' </summary>
    Private fGird As Boolean = False
    Public Sub ShowForm(ByVal Product_ID As String)
        _ProID = Product_ID
        Call Loadlist()
        Me.ShowDialog()
        ' This runs after the dialog closes. For example, if the user resized rows to 120, the
        ' next opening starts at 120. An empty grid keeps the previously saved height.
        If Grid.Rows.Count > 0 Then
            My.Settings.IMG_H = Grid.Rows(0).Height
            My.Settings.Save()
        End If
    End Sub

    ''' <summary>
    ''' The viewer receives this same list, so it shows the items the grid shows.
    ''' </summary>
    Private arr As List(Of MPR_PhotoProducts)
    Private Sub Loadlist()
        arr = b.getProductPhoto(_ProID)
        Grid.DataSource = arr
    End Sub

    Private Sub Grid_ClickCellButton(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grid.ClickCellButton
        Dim activeRow As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
        If activeRow Is Nothing Then Exit Sub
        Dim Name As String = e.Cell.Column.Key
        ' s_ID is read before the column key is checked, so any button click needs a row with an
        ' s_ID value.
        Dim sID As String = activeRow.Cells("s_ID").Value.ToString()
        Select Case Name
            Case "Del"
                If ModMain.ShowMsgYesNo("Xóa hình ảnh đang chọn?", "Thông báo") <> Windows.Forms.DialogResult.Yes Then Exit Sub
                ' The grid reloads only when the delete returns True; otherwise the list is left
                ' as it is.
                If b.DELETEDB_Photo(sID) = True Then Call Loadlist()
        End Select
    End Sub
    Private Sub Grid_DoubleClickCell(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickCellEventArgs) Handles Grid.DoubleClickCell
        Dim activeRow As Infragistics.Win.UltraWinGrid.UltraGridRow = Grid.ActiveRow
        If activeRow Is Nothing Then Exit Sub
        Dim Name As String = e.Cell.Column.Key
        ' This is passed as the viewer's starting position. CType throws if the cell holds DBNull.
        Dim iSort As Integer = CType(activeRow.Cells("i_IDsort").Value, Integer)
        Select Case Name
            Case "im_Photo"
                Dim fr As New frmPhotoOrder
                fr.ShowPhotoProduct(arr, iSort)
        End Select
    End Sub
    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        If fGird Then Exit Sub
        fGird = True
        Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor

        ' Every column is hidden first, and only Del and im_Photo are shown again.
        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        With e.Layout.Bands(0)
            .Columns("Del").Hidden = False
            .Columns("Del").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Del").CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
            .Columns("im_Photo").Hidden = False
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn

            ' The Del and im_Photo styles are assigned after this call, so theirs are the last
            ' values set.
            clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)

            .Columns("Del").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
            .Columns("Del").ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
            .Columns("Del").CellButtonAppearance.Image = My.Resources.delete
            .Columns("Del").CellButtonAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
            .Columns("Del").CellButtonAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle

            .Columns("im_Photo").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            .Columns("im_Photo").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Image
            ' A height of 0 means nothing has been saved yet, so rows get AutoFree sizing instead.
            If My.Settings.IMG_H > 0 Then
                .Override.DefaultRowHeight = My.Settings.IMG_H
            Else
                .Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
            End If


        End With
    End Sub

#Region "Hàm dùng chung"
    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        ' Ctrl+Z opens the grid formatting dialog for this form name and language.
        If e.Control = True AndAlso e.KeyCode = Windows.Forms.Keys.Z Then
            Dim ff As New Ulti.FrmFormatUltraGrid(Me.Name, sender, m_Lang)
            ff.ShowDialog()
        End If
    End Sub
    Private Sub frmProductPhoto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ModMain.SetInfoTitle(Me, "")
    End Sub

#End Region

End Class
