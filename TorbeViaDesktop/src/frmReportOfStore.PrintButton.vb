' Handles the store report form's print button by handing control to the form's ViewData routine
' with a False argument.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTabbedMdi
Imports Infragistics.Shared
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win
Imports System.Drawing.Printing

Imports TorbeVia.Ulti
Imports TorbeVia.BLL

Imports TorbeVia.Model



Imports Excel = Microsoft.Office.Interop.Excel
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.Printing
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Microsoft.Office
Imports TorbeVia.Barcode

Imports System.IO.Stream
Imports System.Web.Services


Partial Public Class frmReportOfStore
    Inherits System.Windows.Forms.Form


#Region "Declare Variables"

#End Region

#Region "Button Events"

    ''' <summary>
    ''' Runs on each click of bntPrint and does no work of its own.
    ''' </summary>
    Private Sub bntPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntPrint.Click
        ' The handler only chooses the False argument; what it selects is settled inside ViewData.
        ViewData(False)
    End Sub


#End Region


End Class
