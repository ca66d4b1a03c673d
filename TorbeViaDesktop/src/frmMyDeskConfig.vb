' Designer-side part of a Windows Forms dialog: it releases the form's component container on
' disposal, holds the context-menu items and Infragistics buttons as WithEvents fields so event
' handlers can bind to them, and keeps a few private state fields; the constructor only calls
' InitializeComponent.
Imports TorbeVia.BLL
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMyDeskConfig
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base form's Dispose still runs if releasing the
        ' components throws.
        Try
            ' The container is released only on an explicit Dispose call (disposing is True), and
            ' only if it was ever created.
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
    ''' Context menu strips 3 through 8 each have a matching T_Select and T_Del item; WithEvents
    ''' lets Handles clauses attach their click handlers.
    ''' </summary>
    Friend WithEvents T_Select2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Del2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip3 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents T_Select3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Del3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip4 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents T_Select4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Del4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip5 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents T_Select5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Del5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip6 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents T_Select6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Del6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip7 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents T_Select7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Del7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip8 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents T_Select8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Del8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnNotOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnOK As Infragistics.Win.Misc.UltraButton

#Region "--- Khai bao bien cuc bo ---"
    Private WithEvents b As New BPublic
    ''' <summary>
    ''' In VB these initializers run inside the constructor before InitializeComponent, so each new
    ''' form starts with an empty sID and both flags False.
    ''' </summary>
    Dim sID As String = ""
    Dim fSAVE As Boolean = False
    Dim fGrid1 As Boolean = False
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
