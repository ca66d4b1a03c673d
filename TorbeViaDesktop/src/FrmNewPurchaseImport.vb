' Declares the controls of a Windows Forms window as Friend WithEvents fields. Being Friend lets
' other code in the same assembly reach them, and WithEvents lets methods of this partial class
' attach to their events through Handles clauses. The controls fall into three groups: a panel
' whose toolbars are managed by tbManager, a detail group box with a tab control holding order,
' contact, address, note and creator/editor fields, and a product-list group with a grid and a
' group combo.
Partial Public Class FrmNewPurchaseImport
    Inherits System.Windows.Forms.Form

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' The four _Panel1_Toolbars_Dock_Area fields are the left, right, top and bottom edges of
    ''' Panel1 where the UltraToolbarsManager tbManager places its toolbars.
    ''' </summary>
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents tbManager As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents GroupDetail As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraTabControl2 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents LinkEmployee As System.Windows.Forms.LinkLabel
    Friend WithEvents txtStatus As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LinkObject As System.Windows.Forms.LinkLabel
    Friend WithEvents txtNumID As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents dtpOrderDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtSID As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtIDSort As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtDateID As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chFinish As System.Windows.Forms.CheckBox
    Friend WithEvents txtChar As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents dtpCreateDate As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' cboContact and cboObject are UltraCombo controls, Infragistics dropdowns backed by a grid so
    ''' each item can show several columns.
    ''' </summary>
    Friend WithEvents cboContact As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cboObject As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents txtAddress As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtPhone As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label6 As System.Windows.Forms.Label
    ''' <summary>
    ''' UltraTabSharedControlsPage2 is the Infragistics tab control's shared page, whose controls
    ''' appear on every tab of UltraTabControl2, unlike the numbered UltraTabPageControl pages.
    ''' </summary>
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents txtDeliverableAddress As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtPayableAddress As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    ''' <summary>
    ''' txtNote is a RichTextBox rather than an UltraTextEditor, so it can hold formatted,
    ''' multi-line text.
    ''' </summary>
    Friend WithEvents txtNote As System.Windows.Forms.RichTextBox
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents txtDateEdit As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtDateCreate As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtCreator As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupListProduct As Infragistics.Win.Misc.UltraGroupBox
    ''' <summary>
    ''' GridProduct is an UltraGrid inside GroupListProduct, and cboGroup sits beside it in the same
    ''' product-list area.
    ''' </summary>
    Friend WithEvents GridProduct As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents cboGroup As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents grbProductDetail As Infragistics.Win.Misc.UltraGroupBox
End Class
