' Handles three form events: errors raised by cls are shown through ShowMsg with the form's
' message caption, activation does nothing, and closing runs ClearMemoryUses.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.Ulti
Imports TorbeVia.Barcode
Imports TorbeVia.TransHQ
Imports Infragistics.Win
Imports Infragistics.Shared
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports System.Windows.Forms.ToolBarButton
Imports Infragistics.Win.Misc
Imports Microsoft.Office.Interop
Imports System
Imports System.drawing
Imports System.Runtime.CompilerServices
Imports System.Data.SqlClient
Imports System.io
Imports System.text

Partial Public Class frmReportOfStore
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Error text raised by cls reaches the user through the same ShowMsg call and caption as the
    ''' rest of the form.
    ''' </summary>
    Private Sub cls__errorRaise(messege As String) Handles cls._errorRaise
        ShowMsg(messege, m_MsgCaption)
    End Sub


    Private Sub frmReportOfStore_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated


    End Sub
#Region "Display Pictures and 3D Size Grid"
    Private Sub Frm_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' Runs in FormClosed rather than FormClosing, so cleanup happens only after the close can
        ' no longer be cancelled.
        ClearMemoryUses()
    End Sub
#End Region
End Class
