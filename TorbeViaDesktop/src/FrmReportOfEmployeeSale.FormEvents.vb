' Saves the chosen object group to user settings when the form closes, calls ClearMemoryUses after
' it has closed, and maps F5, Ctrl+P and Ctrl+L to refresh, print and FormatLang.
Imports TorbeVia.Ulti
Imports TorbeVia.BLL
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Excel
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Microsoft.Office.Interop
Partial Public Class FrmReportOfEmployeeSale
    Inherits System.Windows.Forms.Form

    Private Sub FrmReportOfEmployeeSale_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Activated
    End Sub

    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub

    Private Sub FrmReportOfEmployeeSale_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' A null group is not written, so the previously saved group stays; Save runs either way.
        If Not cboObjectGroup.Value Is Nothing Then
            My.Settings.GroupObjReportOfEmployeeSale = CStr(Me.cboObjectGroup.Value)
        End If

        My.Settings.Save()
    End Sub


    ''' <summary>
    ''' Runs on KeyDown, and PerformClick sends shortcuts through the buttons' own click handlers.
    ''' </summary>
    Private Sub FrmReportOfEmployeeSale_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            bntRefresh.PerformClick()
        End If
        ' Checked apart from F5, so Ctrl+F5 still refreshes.
        If e.Control Then
            If e.KeyCode = Keys.P Then
                bntPrint.PerformClick()
            End If
            If e.KeyCode = Keys.L Then
                FormatLang()
            End If
        End If
    End Sub
   
End Class
