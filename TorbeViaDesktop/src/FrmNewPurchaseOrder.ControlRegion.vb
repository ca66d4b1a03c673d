Partial Public Class FrmNewPurchaseOrder
    Inherits System.Windows.Forms.Form

#Region "CONTROL"

#End Region

End Class
