Partial Class FrmOrder
    Inherits System.Windows.Forms.Form

    Friend WithEvents ctMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents T_Add As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_DEL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Export As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Search As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GridProduct As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents SeparatorAED As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T_Layout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeparatorScreen As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SeparatorExport As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T_Copy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_CopyPurchaseOrder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T_CopyQuote As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PanelAll As System.Windows.Forms.Panel
    Friend WithEvents _PanelAll_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents tbManager As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _PanelAll_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _PanelAll_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _PanelAll_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents dtTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents SeparatorAED2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LabelStatus As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents CollapsibleSplitter1 As NJFLib.Controls.CollapsibleSplitter
    Friend WithEvents T_CopyOrder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_View As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ThanhToanPhieuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Refresh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_SelectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents bntSendHQ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bntSendAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bntNoneSend As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bntSelect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Grid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents T_UpdateStatus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Delivery As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_NoDelivery As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_UpdateDebtOld As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_CreateVAT As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_SelectProductVAT As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_ExportList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_ExportDetail As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Return As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_ExportAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Duyet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Boduyet As System.Windows.Forms.ToolStripMenuItem

End Class
