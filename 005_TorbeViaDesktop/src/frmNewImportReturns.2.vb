Imports TorbeVia.BLL
Partial Public Class frmNewImportReturns
    Inherits System.Windows.Forms.Form

End Class
