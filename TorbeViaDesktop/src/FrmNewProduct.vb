' Holds the designer-managed half of a partial Windows Forms class: the control fields, a disposal
' override, and the form-level state that the other half works with. The controls come from
' standard WinForms and Infragistics libraries and are declared WithEvents so handlers can attach
' to them through Handles clauses. Two business-layer objects are created with the form, three
' references to other forms start empty, and Boolean flags and an integer carry state between
' handlers.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.Ulti

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmNewProduct
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' The designer container is released only on an explicit dispose; when disposing is False,
    ''' managed components are left alone. The base call always runs, so the window and its child
    ''' controls are still released.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The null check covers a form whose designer created no container, which leaves this
        ' field Nothing.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' If a new control is assigned to a WithEvents field, the Handles-bound handlers move to that
    ''' new instance.
    ''' </summary>
    Public WithEvents PanelDetail As System.Windows.Forms.Panel
    Public WithEvents tbManager As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents Group_Unit As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox13 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents GridPrice As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Group_Price As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cboColor As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents linkLevel As System.Windows.Forms.LinkLabel
    Friend WithEvents chkSerial As System.Windows.Forms.CheckBox
    Friend WithEvents txtLevel As System.Windows.Forms.TextBox
    Friend WithEvents txtNoteTemp As System.Windows.Forms.RichTextBox
    Friend WithEvents GroupTemp As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Public WithEvents txtItemCode As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraGroupBox8 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents GridColor As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ctMenuColor As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents T_AddColor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_EditColor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_DelColor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtPriceBuyCL As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents cboMauSac As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents btnAdd As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtNoteCL As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtPriceSaleCL As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents txtQtyImport As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblQtyImport As System.Windows.Forms.Label
    Friend WithEvents cboUnit As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents txtDiscountBuy As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents ChMobi As System.Windows.Forms.CheckBox
    Friend WithEvents LinkViewIMG As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkAddIMG As System.Windows.Forms.LinkLabel
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents txtDisEmp As Infragistics.Win.UltraWinEditors.UltraTextEditor
#End Region
    ''' <summary>
    ''' At class level, Dim makes these fields Private. The field initializers create both objects
    ''' when the form is constructed.
    ''' </summary>
    Dim WithEvents cls As New BProduct
    Dim WithEvents b As New BPublic
    ''' <summary>
    ''' These are declared without New, so each starts as Nothing and must be assigned before any
    ''' member is used.
    ''' </summary>
    Dim frmNewIP As FrmNewImports
    Dim frmNewOD As FrmNewOrder
    Dim frmBG As FrmNewQuote
    ''' <summary>
    ''' When one Dim lists several names with a single As clause, every name gets that type, so all
    ''' of these are Boolean and start False. iLock likewise starts at 0.
    ''' </summary>
    Dim f_SecA, f_secE, fSecGiamua As Boolean
    Dim fSAVE, fGridUnit, fGridUnitPrice, fGridProductStock, fGridOrder, fGridImport, fGridPrice, fGridColor As Boolean
    Dim iLock As Integer
End Class
