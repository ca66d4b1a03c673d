Imports TorbeVia.Model
''' <summary>
''' One level of a customer revenue discount: the same dialog as the supplier one
''' (FrmDiscount_LevelSup). ShowDialog() adds a level to the list given, ShowDialog(level) edits it.
''' </summary>
Public Class FrmDiscount_Level
    Inherits FrmDiscount_LevelSup

    Public Sub New()
        MyBase.New()
        Me.Name = "FrmDiscount_Level"
    End Sub

    Public Sub New(ByVal listLevel As IList(Of MPR_DiscountDetail))
        MyBase.New(listLevel)
        Me.Name = "FrmDiscount_Level"
    End Sub
End Class
