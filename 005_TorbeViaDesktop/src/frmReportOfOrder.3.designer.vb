Partial Class frmReportOfOrder
    Inherits System.Windows.Forms.Form

End Class
