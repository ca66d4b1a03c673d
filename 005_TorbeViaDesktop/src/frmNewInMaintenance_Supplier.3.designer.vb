Partial Class frmNewInMaintenance_Supplier
    Inherits System.Windows.Forms.Form

End Class
