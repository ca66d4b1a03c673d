' Declares the controls that make up the new outcome form and releases the form's component
' container when the form is disposed.
Option Strict On

Imports TorbeVia.Model
Imports TorbeVia.BLL

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmNewOutcome
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose, not during finalization,
        ' and only if a component ever created the container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on every path, so the form's own window resources are freed even when
        ' there is no component container.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are declared WithEvents, other parts of this partial class can attach
    ''' event handlers with Handles clauses, and Friend lets code in the same assembly reach them.
    ''' </summary>
    Friend WithEvents LinkEmployee As System.Windows.Forms.LinkLabel
    Friend WithEvents cboEmployee As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents LinkCustomer As System.Windows.Forms.LinkLabel
    Friend WithEvents cboCustomer As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents GridCommission As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents LabelBottom As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cboMethodParent As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents LinkMethod As System.Windows.Forms.Label
    Friend WithEvents txtMathe As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtPhicathe As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents cboloaithe As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents chCathe As System.Windows.Forms.CheckBox
    Friend WithEvents cboEmpCreater As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents LinkEmpCreater As System.Windows.Forms.LinkLabel
    Friend WithEvents lbPay As System.Windows.Forms.Label
    Friend WithEvents lbNoConLai As System.Windows.Forms.Label
    Friend WithEvents ChAuto As System.Windows.Forms.CheckBox
    Friend WithEvents lbTmp As System.Windows.Forms.Label
    ''' <summary>
    ''' This menu item is declared alongside the form's controls.
    ''' </summary>
    Friend WithEvents T_Reset As System.Windows.Forms.ToolStripMenuItem

End Class
