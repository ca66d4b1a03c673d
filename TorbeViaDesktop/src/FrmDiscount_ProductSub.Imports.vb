Imports TorbeVia.Ulti
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports Infragistics.Win.UltraWinChart
Imports Microsoft.Office.Interop
Imports Infragistics.Excel
Partial Public Class FrmDiscount_ProductSub
    Inherits System.Windows.Forms.Form

End Class
