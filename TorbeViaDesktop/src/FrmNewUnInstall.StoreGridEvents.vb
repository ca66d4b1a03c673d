' Handles events for two store grids and a date picker on this form. Selecting a row in either
' store grid copies its s_ID into the s_Store_ID cell of the main Grid's active row. The
' material-store grid shows only its name column. Changing the date calls getNumberID, with
' dtValueOLD holding the last date used.
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.BLL.sDefine
Imports INV = TorbeVia.BLL.Define.clsDefine_INV
Imports TorbeVia.BLL
Imports TorbeVia.BLL.Method
Partial Public Class FrmNewUnInstall
    Inherits System.Windows.Forms.Form

    Private Sub GridStoreMetarial_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridStoreMetarial.InitializeLayout
        ' Every column is hidden first, so only s_Name is visible, whatever columns the data
        ' source supplies.
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        e.Layout.Bands(0).Columns("s_Name").Hidden = False
    End Sub

    Private Sub GridStore_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles GridStore.RowSelected
        Dim active As UltraGridRow = Grid.ActiveRow
        ' With no active row in the main grid there is nowhere to write the store, so the
        ' selection is ignored.
        If active Is Nothing OrElse active.Index = -1 Then
            Return
        End If
        ' Non-data rows such as group-by rows carry no s_ID, so only data rows are copied.
        If e.Row Is Nothing OrElse e.Row.IsDataRow = False Then Exit Sub
        active.Cells("s_Store_ID").Value = e.Row.Cells("s_ID").Value
    End Sub

    Private Sub GridStoreMetarial_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles GridStoreMetarial.RowSelected
        Dim active As UltraGridRow = Grid.ActiveRow
        If active Is Nothing OrElse active.Index = -1 Then
            Return
        End If
        If e.Row Is Nothing OrElse e.Row.IsDataRow = False Then Exit Sub
        ' This is the same copy as in GridStore, so both grids write the same s_Store_ID cell.
        active.Cells("s_Store_ID").Value = e.Row.Cells("s_ID").Value
    End Sub


    Private Sub dt_DayMonth_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dt_DayMonth.ValueChanged
        ' Comparing formatted dates ignores the time of day: a change from 10:00 to 15:00 on the
        ' same day does not call getNumberID, and it is only called while txtSID is empty.
        If txtSID.Text = "" AndAlso Format(dtValueOLD, "dd/MM/yyyy") <> Format(dt_DayMonth.Value, "dd/MM/yyyy") Then
            dtValueOLD = dt_DayMonth.Value
            getNumberID()
        End If
    End Sub

    Private Sub Grid_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles Grid.AfterColPosChanged

    End Sub
End Class
