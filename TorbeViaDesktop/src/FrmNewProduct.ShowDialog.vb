' Shows the form modally after recording how it was opened, and returns keySelect once the dialog
' closes; errors raised by cls appear as critical message boxes.
Imports TorbeVia.BLL
Imports TorbeVia.Ulti
Partial Public Class FrmNewProduct
    Inherits System.Windows.Forms.Form

    Private Sub cls__errorRaise(message As String) Handles cls._errorRaise
        MsgBox(message, MsgBoxStyle.Critical)
    End Sub

    Public Overloads Function ShowDialog(fEdit As Boolean) As String
        showDAL = fEdit
        Me.ShowDialog()
        Return keySelect
    End Function

    Public Overloads Function ShowDialog(fEdit As Boolean, fCaseType As Integer, frm As Form) As String
        showDAL = fEdit
        caseType = fCaseType
        ' Only case types 0, 1 and 2 store the caller; other values store nothing, and CType
        ' throws if frm is not the matching form type.
        Select Case caseType
            Case 0
                frmNewIP = CType(frm, FrmNewImports)
            Case 1
                frmNewOD = CType(frm, FrmNewOrder)
            Case 2
                frmBG = CType(frm, FrmNewQuote)
        End Select

        Me.ShowDialog()
        Return keySelect
    End Function
End Class
