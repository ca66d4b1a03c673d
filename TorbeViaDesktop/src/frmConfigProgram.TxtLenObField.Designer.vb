Partial Class frmConfigProgram
    Inherits System.Windows.Forms.Form

    Private WithEvents TxtLenOb As System.Windows.Forms.TextBox
End Class
