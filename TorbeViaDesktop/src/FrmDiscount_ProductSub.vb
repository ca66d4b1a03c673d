' Declares the product discount form's controls, its form-level state and its construction and
' disposal, as one part of a partial class marked as designer-generated. Each control field is
' declared WithEvents, so methods in the class can handle its events through Handles clauses. The
' constructor runs InitializeComponent, and Dispose releases the component container before
' handing off to the base Form.
Imports TorbeVia.BLL
Imports TorbeVia.Ulti

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmDiscount_ProductSub
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend lets other code in the same assembly reach each control field, and WithEvents rebinds
    ''' any Handles-bound handlers automatically whenever the field is reassigned.
    ''' </summary>
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents T_Add As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Edit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_DEL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents T_Export As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents T_Search As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents cboGroup As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbList As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents grbProduct1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents grbLevel As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents pnlDetail As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents grbEnclose As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Grid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents GridLevel As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents GridEnclose As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents tbManager As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents _Panel3_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel3_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel3_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel3_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T_Layout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LabelBottom As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Ct_KM_DM As System.Windows.Forms.ContextMenuStrip
    ''' <summary>
    ''' These identifiers contain accented letters, which Visual Basic accepts; any Handles clause
    ''' or assignment that refers to them must use exactly the same spelling.
    ''' </summary>
    Friend WithEvents HàngKèmTheoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ThêmĐịnhMứcToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HieuchinhToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents XoaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Xoa_KMHHToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Refresh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_SelectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cboObject As Infragistics.Win.UltraWinGrid.UltraCombo

    ''' <summary>
    ''' fRe starts False, while dW and dH are Long fields that keep their default of 0 until
    ''' something assigns them.
    ''' </summary>
    Dim fRe As Boolean = False
    Dim dW As Long
    Dim dH As Long

    ''' <summary>
    ''' Because these objects are created with New in their declarations, they exist before the
    ''' constructor body calls InitializeComponent. b and bi are WithEvents, so Handles clauses can
    ''' bind to their events, but bObject is not, so any events it raises cannot be bound that way.
    ''' </summary>
    Private WithEvents b As New BDiscount_ProductSub
    Private WithEvents bi As New BImports
    Private bObject As New BObject

    ''' <summary>
    ''' f_SecE, f_SecA and f_SecD start True, while fFinish, fPageLoad and the three grid flags
    ''' below start False.
    ''' </summary>
    Dim fFinish As Boolean = False
    Dim fPageLoad As Boolean = False
    Dim f_SecE As Boolean = True
    Dim f_SecA As Boolean = True
    Dim f_SecD As Boolean = True

    Dim fGridEnclose As Boolean = False
    Dim fGridLevel As Boolean = False
    Dim fGrid As Boolean = False

    ''' <summary>
    ''' Instance field initializers, including the New objects above, run after the implicit base
    ''' constructor call and before this line.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The check on disposing means components is released only on an explicit Dispose, not
        ' from the finalizer. The Nothing test covers the case where the container was never
        ' assigned.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call comes last and runs in every case, so the Form still releases its own
        ' handle and child controls even when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub
End Class
