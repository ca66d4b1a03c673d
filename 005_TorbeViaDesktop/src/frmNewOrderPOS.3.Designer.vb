Partial Class frmNewOrderPOS
    Inherits System.Windows.Forms.Form

End Class
