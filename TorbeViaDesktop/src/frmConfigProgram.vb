Imports TorbeVia.BLL
Imports TorbeVia.Ulti
Imports TorbeVia.Model
Imports Infragistics.Win.UltraWinGrid
Imports System.Data.SqlClient
Imports Infragistics.Shared
Imports System.Runtime.InteropServices
Imports Infragistics.Win.UltraWinEditors
Imports System.ComponentModel
Imports System.Drawing.Imaging


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmConfigProgram
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because this field is declared WithEvents, any method in this class with a Handles clause
    ''' naming it is hooked up when the field is assigned. Setting the field to another panel, or to
    ''' Nothing, moves or drops those handlers.
    ''' </summary>
    Private WithEvents PanelDetail As System.Windows.Forms.Panel
    ''' <summary>
    ''' Inside this class the bare name TabControl binds to this field before any type. The WinForms
    ''' tab control type therefore has to be written in full as System.Windows.Forms.TabControl
    ''' here.
    ''' </summary>
    Private WithEvents TabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    ''' <summary>
    ''' These four areas are the edges into which the toolbars manager docks its toolbars, one area
    ''' per edge.
    ''' </summary>
    Private WithEvents _PanelDetail_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private WithEvents _PanelDetail_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private WithEvents _PanelDetail_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private WithEvents _PanelDetail_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private WithEvents PanelNumber As System.Windows.Forms.Panel
    ''' <summary>
    ''' An UltraDropDown draws nothing on the form by itself. It appears only after being assigned
    ''' as the ValueList of a grid column, where each cell value is matched against its value
    ''' member.
    ''' </summary>
    Private WithEvents GridOption As Infragistics.Win.UltraWinGrid.UltraDropDown
    ''' <summary>
    ''' Like GridOption, this drop-down shows nothing on the form until it is set as the ValueList
    ''' of a grid column.
    ''' </summary>
    Private WithEvents GridPosition As Infragistics.Win.UltraWinGrid.UltraDropDown
    ''' <summary>
    ''' UltraGrid builds its bands and columns from whatever DataSource is bound to it. Looking up a
    ''' column by a key that the bound data lacks throws instead of returning Nothing.
    ''' </summary>
    Private WithEvents Grid As Infragistics.Win.UltraWinGrid.UltraGrid
    Private WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' UltraComboEditor keeps its entries as ValueListItem objects, each with a DataValue and a
    ''' DisplayText. Value returns the DataValue of the selected item, or Nothing when no item is
    ''' selected.
    ''' </summary>
    Private WithEvents cboModule As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents txtURL As Infragistics.Win.UltraWinEditors.UltraTextEditor
    ''' <summary>
    ''' UltraCombo shows a grid of rows in its drop-down. Value comes from the ValueMember column of
    ''' the chosen row, and the shown text comes from DisplayMember.
    ''' </summary>
    Private WithEvents cboList As Infragistics.Win.UltraWinGrid.UltraCombo
    ''' <summary>
    ''' WinForms radio buttons clear one another only among siblings in the same parent container.
    ''' These three options are therefore mutually exclusive only while they share one parent.
    ''' </summary>
    Private WithEvents radListDisplay As System.Windows.Forms.RadioButton
    Private WithEvents radURL As System.Windows.Forms.RadioButton
    Private WithEvents radBackgroundDisplay As System.Windows.Forms.RadioButton
    Private WithEvents pic As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Private WithEvents PanelGrid As System.Windows.Forms.Panel
    Private WithEvents Grid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Private WithEvents groupDDiscount As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents GridColBar As Infragistics.Win.UltraWinGrid.UltraGrid
    Private WithEvents GridPrintBar As Infragistics.Win.UltraWinGrid.UltraGrid
    Private WithEvents UltraGroupBox11 As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents cboShowForm As Infragistics.Win.UltraWinEditors.UltraComboEditor
    ''' <summary>
    ''' CheckBox.Checked reads True for both the Checked and the Indeterminate states. A stored
    ''' Boolean taken from it cannot tell those two apart when ThreeState is on.
    ''' </summary>
    Private WithEvents ChSelectObject As System.Windows.Forms.CheckBox
    Private WithEvents PSortProduct As System.Windows.Forms.Panel
    ''' <summary>
    ''' With AutoCheck on, clicking this button clears rdoNum_Char, but only if both buttons sit in
    ''' the same container.
    ''' </summary>
    Private WithEvents rdoChar_Num As System.Windows.Forms.RadioButton
    Private WithEvents rdoNum_Char As System.Windows.Forms.RadioButton
    Private WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' UltraTextEditor text is a string. An empty editor gives an empty string rather than zero, so
    ''' any number has to be parsed from it.
    ''' </summary>
    Private WithEvents txtLocationNum As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Private WithEvents txtQtyNum As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Private WithEvents lblQtyNum As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' CheckedChanged fires whenever Checked changes, including when code sets it. A handler
    ''' therefore runs while stored settings are being written into the form, not only on user
    ''' clicks.
    ''' </summary>
    Private WithEvents chkSortProduct As System.Windows.Forms.CheckBox
    Private WithEvents UltraGroupBox12 As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents Label43 As System.Windows.Forms.Label
    Private WithEvents Label42 As System.Windows.Forms.Label
    ''' <summary>
    ''' On a plain ComboBox, SelectedIndex is -1 and SelectedItem is Nothing while no entry is
    ''' chosen.
    ''' </summary>
    Private WithEvents cboKeyEnter As System.Windows.Forms.ComboBox
    Private WithEvents Label44 As System.Windows.Forms.Label
    Private WithEvents ChMemberGroup As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Value is a Decimal held between Minimum and Maximum. Assigning a stored value outside that
    ''' range throws ArgumentOutOfRangeException instead of clamping it.
    ''' </summary>
    Private WithEvents nudTimeDownloadHQ As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' TextBox.Text is never Nothing; an empty box reads as an empty string. CInt of that empty
    ''' string throws InvalidCastException, so an empty box cannot be converted directly.
    ''' </summary>
    Private WithEvents txtnChar As System.Windows.Forms.TextBox
    Private WithEvents Label46 As System.Windows.Forms.Label
    Private WithEvents txtSymbol As System.Windows.Forms.TextBox
    Private WithEvents Label45 As System.Windows.Forms.Label
    Private WithEvents Label47 As System.Windows.Forms.Label
    Private WithEvents txtItem As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Val and CInt handle text differently. Val(txtQtyPrint.Text) gives 0 for an empty box and 12
    ''' for "12ab", while CInt throws on both.
    ''' </summary>
    Private WithEvents txtQtyPrint As System.Windows.Forms.TextBox
    Private WithEvents lblQtyPrint As System.Windows.Forms.Label
    Private WithEvents chkChooseType As System.Windows.Forms.CheckBox
    Private WithEvents ChView As System.Windows.Forms.CheckBox
    Private WithEvents txtCongthuc As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Private WithEvents txtSoCot As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Private WithEvents lblCongthuc As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblSoCot As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' A ToolTip stores text per control, set through SetToolTip(control, text). A control with no
    ''' text set shows no tip.
    ''' </summary>
    Private WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents btnViewPrint As Infragistics.Win.Misc.UltraButton
    Private WithEvents GridConfigReport As Infragistics.Win.UltraWinGrid.UltraGrid
    Private WithEvents bntCreateForm As System.Windows.Forms.Button
    ''' <summary>
    ''' CDec and CDbl parse text under the current culture. The same typed rate, such as "0,1" or
    ''' "0.1", can therefore convert differently, or fail, on machines with different regional
    ''' settings.
    ''' </summary>
    Private WithEvents txtVATDefault As System.Windows.Forms.TextBox
    Private WithEvents txtRow As System.Windows.Forms.TextBox
    Private WithEvents Label49 As System.Windows.Forms.Label
    ''' <summary>
    ''' This menu and its two items are Private, unlike the other numbered context menus, so only
    ''' code inside this class can reach them.
    ''' </summary>
    Private WithEvents ContextMenuStrip3 As System.Windows.Forms.ContextMenuStrip
    ''' <summary>
    ''' A ToolStripMenuItem raises Click when chosen from the menu. While Enabled is False it cannot
    ''' be chosen, so no Click occurs.
    ''' </summary>
    Private WithEvents T_Select3 As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents T_Del3 As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents chkShowInstock As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A LinkLabel reports clicks on its link text through LinkClicked. The
    ''' LinkLabelLinkClickedEventArgs passed with that event names the link that was hit.
    ''' </summary>
    Private WithEvents LinkFindObj As System.Windows.Forms.LinkLabel
    Private WithEvents cboObjDefault As Infragistics.Win.UltraWinGrid.UltraCombo
    Private WithEvents ChOrderShowIncome As System.Windows.Forms.CheckBox
    Private WithEvents cboXuatKyGui As Infragistics.Win.UltraWinGrid.UltraCombo
    Private WithEvents cboNhapTraKyGui As Infragistics.Win.UltraWinGrid.UltraCombo
    Private WithEvents Label51 As System.Windows.Forms.Label
    Private WithEvents Label50 As System.Windows.Forms.Label
    Private WithEvents ChViewPriceNear As System.Windows.Forms.CheckBox
    Private WithEvents ChCandientu As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Disabling a group box disables every control inside it. While this group is disabled, its
    ''' children report Enabled as False whatever their own setting.
    ''' </summary>
    Private WithEvents groupcandientu As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents txtnhandien As System.Windows.Forms.TextBox
    Private WithEvents Label52 As System.Windows.Forms.Label
    Private WithEvents txtquidoisoluong As System.Windows.Forms.TextBox
    Private WithEvents Label54 As System.Windows.Forms.Label
    Private WithEvents txtkytusoluong As System.Windows.Forms.TextBox
    Private WithEvents Label53 As System.Windows.Forms.Label
    Private WithEvents txtsokytumahang As System.Windows.Forms.TextBox
    Private WithEvents Label55 As System.Windows.Forms.Label
    Private WithEvents grpDOB As Infragistics.Win.Misc.UltraGroupBox
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal, and CInt rounds it half to even: CInt(2.5D) gives 2 and
    ''' CInt(3.5D) gives 4. A fractional alert value is rounded, not truncated, when read as an
    ''' Integer.
    ''' </summary>
    Private WithEvents nudAlertDOB As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' NumericUpDown Increment defaults to 1 and DecimalPlaces to 0. The arrows therefore step
    ''' whole numbers even though Value is a Decimal.
    ''' </summary>
    Private WithEvents nudIntervalAlertDOB As System.Windows.Forms.NumericUpDown
    Private WithEvents Label56 As System.Windows.Forms.Label
    Private WithEvents Label57 As System.Windows.Forms.Label
    Private WithEvents chResetDOB As System.Windows.Forms.CheckBox
    Private WithEvents chIsShowPOS As System.Windows.Forms.CheckBox
    Private WithEvents chIsSumQty As System.Windows.Forms.CheckBox
    Private WithEvents chIsShowAll As System.Windows.Forms.CheckBox
    Private WithEvents txtcantruno As System.Windows.Forms.TextBox
    Private WithEvents Label59 As System.Windows.Forms.Label
    Private WithEvents txtQuidoidiem As System.Windows.Forms.TextBox
    Private WithEvents Label58 As System.Windows.Forms.Label
    Private WithEvents Label60 As System.Windows.Forms.Label
    ''' <summary>
    ''' If DropDownStyle is DropDown, Text can hold typed text that matches no item, while
    ''' SelectedIndex stays -1.
    ''' </summary>
    Private WithEvents cboUpType As System.Windows.Forms.ComboBox
    Private WithEvents txtBackupName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Private WithEvents Label61 As System.Windows.Forms.Label
    ''' <summary>
    ''' An UltraTabPageControl is the surface of a single tab. The controls on it are visible only
    ''' while that tab is selected in the tab control.
    ''' </summary>
    Private WithEvents UltraTabPageControl21 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private WithEvents ChHDDT As System.Windows.Forms.CheckBox
    Private WithEvents Label62 As System.Windows.Forms.Label
    Private WithEvents txtPWSV As System.Windows.Forms.TextBox
    Private WithEvents Label63 As System.Windows.Forms.Label
    Private WithEvents txtUWSV As System.Windows.Forms.TextBox
    Private WithEvents Label64 As System.Windows.Forms.Label
    Private WithEvents txtPwdAcc As System.Windows.Forms.TextBox
    Private WithEvents Label65 As System.Windows.Forms.Label
    Private WithEvents txtAcc As System.Windows.Forms.TextBox
    Private WithEvents txtLink3 As System.Windows.Forms.TextBox
    Private WithEvents Label66 As System.Windows.Forms.Label
    Private WithEvents txtLink2 As System.Windows.Forms.TextBox
    Private WithEvents Label67 As System.Windows.Forms.Label
    Private WithEvents txtLink1 As System.Windows.Forms.TextBox
    Private WithEvents Label68 As System.Windows.Forms.Label
    Private WithEvents GridSohieuVNPT As Infragistics.Win.UltraWinGrid.UltraGrid
    Private WithEvents ChXuatvuot As System.Windows.Forms.CheckBox
    Private WithEvents ChPriceNear As System.Windows.Forms.CheckBox
    Private WithEvents chmucgiahh As System.Windows.Forms.CheckBox
    Private WithEvents chqtyhh As System.Windows.Forms.CheckBox
    Private WithEvents ChAlertPurchase As System.Windows.Forms.CheckBox
    Private WithEvents ChPriceNearImport As System.Windows.Forms.CheckBox
    Private WithEvents ChShowPriceLevel As System.Windows.Forms.CheckBox
    Private WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Private WithEvents Label69 As System.Windows.Forms.Label
    Private WithEvents cboObjGroupDefault As Infragistics.Win.UltraWinGrid.UltraCombo
    Private WithEvents Label70 As System.Windows.Forms.Label
    Private WithEvents cboEmpWebDefault As Infragistics.Win.UltraWinGrid.UltraCombo
    Private WithEvents ChNotify As System.Windows.Forms.CheckBox
    Private WithEvents ChGiaTB As System.Windows.Forms.CheckBox
    Private WithEvents Label71 As System.Windows.Forms.Label
    Private WithEvents cboOptVat As System.Windows.Forms.ComboBox
    Private WithEvents TaxPro As System.Windows.Forms.CheckBox
    Private WithEvents GroupConnectDBSale As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A Button raises Click on a mouse release over it and on Space while it has focus. It also
    ''' raises Click on Enter when it has focus or is the form's AcceptButton.
    ''' </summary>
    Private WithEvents Button1 As System.Windows.Forms.Button
    Private WithEvents dbloginbk As System.Windows.Forms.TextBox
    Private WithEvents Label72 As System.Windows.Forms.Label
    Private WithEvents ploginbk As System.Windows.Forms.TextBox
    Private WithEvents Label73 As System.Windows.Forms.Label
    Private WithEvents uloginbk As System.Windows.Forms.TextBox
    Private WithEvents Label74 As System.Windows.Forms.Label
    Private WithEvents ipsrvkb As System.Windows.Forms.TextBox
    Private WithEvents Label75 As System.Windows.Forms.Label
    ''' <summary>
    ''' This field is Friend rather than Private, so any code in the same assembly can read or
    ''' replace it. Replacing it also moves its WithEvents handlers to the new page.
    ''' </summary>
    Friend WithEvents UltraTabPageControl22 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    ''' <summary>
    ''' An UltraGrid raises InitializeLayout each time its data source is set. Column settings
    ''' applied in that handler are therefore made again after every rebind.
    ''' </summary>
    Private WithEvents GridFormat As Infragistics.Win.UltraWinGrid.UltraGrid

#Region "Field"
    ''' <summary>
    ''' This stays Nothing until assigned, so reading its Rows or Columns first throws
    ''' NullReferenceException.
    ''' </summary>
    Dim tbGridOld As DataTable
#End Region

End Class
