''' <summary>
''' Kết sổ: the debts and stock carried forward at the period end (the His_ tables), as frmDebt
''' shows them.
''' </summary>
Public Class frmKetso
    Inherits frmDebt

    Public Sub New()
        MyBase.New()
        Me.Name = "frmKetso"
    End Sub
End Class
