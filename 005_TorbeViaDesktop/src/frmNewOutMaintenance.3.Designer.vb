Partial Class frmNewOutMaintenance
    Inherits System.Windows.Forms.Form

End Class
