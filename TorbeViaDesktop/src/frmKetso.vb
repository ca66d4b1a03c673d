Imports TorbeVia.BLL
''' <summary>
''' Kết sổ: the debts and stock carried forward at the period end (the His_ tables), as frmDebt
''' shows them. Opening it (right A of function 50) offers the closing run, which replaces the
''' last carry-forward with the documents still owed or holding goods and the stock now.
''' </summary>
Public Class frmKetso
    Inherits frmDebt

    Public Sub New()
        MyBase.New()
        Me.Name = "frmKetso"
    End Sub

    Private Sub frmKetso_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If ShowMsgYesNo("Kết sổ: ghi lại công nợ và hàng tồn hiện tại?", m_MsgCaption) <> Windows.Forms.DialogResult.Yes Then Exit Sub
        If Not New B_HisOrder().Ketso() Then
            ShowMsg("Kết sổ không thành công!", m_MsgCaption)
            Exit Sub
        End If
        Loadinfo()
    End Sub
End Class
