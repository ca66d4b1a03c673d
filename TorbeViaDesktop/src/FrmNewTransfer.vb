' Designer-side part of a Windows Forms form that releases the designer's component container on
' disposal and declares form-level fields: two Long values, an MLS_Trans record, a list of
' MPR_TranDetail items and a DataTable.
Imports TorbeVia.Ulti
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Microsoft.Office.Interop
Imports TorbeVia.Barcode


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Public Class FrmNewTransfer
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose call, not during finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal runs in every case.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#Region "Variable"
    Dim dW As Long, dH As Long
    Dim m_Old As MLS_Trans
    Dim arrtemp As IList(Of MPR_TranDetail)
    Dim tbNumber As DataTable
#End Region
End Class
