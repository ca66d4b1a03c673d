' Declares part of a Windows Forms form: private flags, a format string, a DataTable field and the
' designer's grid, splitter, label, text-editor and button controls. The constructor only calls
' InitializeComponent, and Dispose releases the designer's component container before handing off
' to the base form.
Imports Infragistics.Win.UltraWinGrid
Imports NJFLib
Imports TorbeVia.BLL
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmEDiscount
    Inherits System.Windows.Forms.Form

#Region "Khai Báo"

    Private WithEvents b As BLL.B_EDiscount = New BLL.B_EDiscount()

    Private f_SecA As Boolean = False
    Private f_SecE As Boolean = False

    Private sFormat As String = ""
    Private tbED As DataTable
    Private fShow As Boolean = False

    Private fGridEmp As Boolean = False, fGridGroup As Boolean = False, fGridDis As Boolean = False, fGridE As Boolean = False
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes MyBase.Dispose run even if disposing the components throws.
        Try
            ' When disposing is False the call comes from finalization, so the managed container
            ' is left alone; components is Nothing if the designer added none.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers bind to these controls through Handles clauses.
    ''' </summary>
    Friend WithEvents GridEDiscount As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtSID_Edit As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents CollapsibleSplitter1 As NJFLib.Controls.CollapsibleSplitter
    Friend WithEvents CollapsibleSplitter3 As NJFLib.Controls.CollapsibleSplitter
    Friend WithEvents CollapsibleSplitter2 As NJFLib.Controls.CollapsibleSplitter
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents btn_CheckGroup As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_CheckDis As Infragistics.Win.Misc.UltraButton
End Class
