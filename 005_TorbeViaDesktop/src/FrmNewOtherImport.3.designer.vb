Partial Class FrmNewOtherImport
    Inherits System.Windows.Forms.Form

End Class
