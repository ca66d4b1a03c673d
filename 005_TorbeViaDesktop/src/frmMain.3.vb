#Region "Imports"
Imports System.Drawing
Imports System.Windows.Forms

Imports TorbeVia.Ulti

Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabbedMdi
#End Region

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Explorer bar"

#Region "Nhóm menu"

    ''' <summary>
    ''' Runs on each group click, so the collapsed area always shows the last clicked group's title.
    ''' </summary>
    Private Sub uExplorerBar_GroupClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.GroupEventArgs) Handles uExplorerBar.GroupClick
        ' ToUpper follows the current culture's casing rules.
        Me.uExplorerBar.GroupSettings.NavigationPaneCollapsedGroupAreaText = e.Group.Text.ToUpper()
    End Sub
#End Region

#End Region


End Class
