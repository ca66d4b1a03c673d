Imports TorbeVia.Model
Imports System.Data.SqlClient
Imports System.Drawing.Text
Imports TorbeVia.Ulti
Imports TorbeVia.TransHQ
Imports TorbeVia.BLL
Imports Infragistics.Win.UltraWinGrid.ExcelExport

Partial Public Class FrmNewOtherOrder
    Inherits System.Windows.Forms.Form

End Class
