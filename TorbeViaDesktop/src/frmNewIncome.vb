' Holds the designer-managed side of a Windows Forms form: it declares Infragistics grid combos
' and text editors, plus standard labels, a combo box, check boxes, link labels and a menu item,
' as WithEvents fields, keeps private Boolean flags, an Integer, an MLS_Income reference and a
' date, and releases the component container on disposal.
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinTabControl
Imports TorbeVia.Model
Imports TorbeVia.BLL
Imports TorbeVia.Ulti
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmNewIncome
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose (disposing is True), and the
        ' null check covers a form whose container was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal runs in both cases, after the components, so the form's own resources are
        ' still freed.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls, and assigning a new control to a
    ''' field moves those handlers to it.
    ''' </summary>
    Friend WithEvents cboMethodParent As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents lnkEmp As System.Windows.Forms.LinkLabel
    Friend WithEvents cboEmp As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents txtMathe As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtPhicathe As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents cboloaithe As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents chCathe As System.Windows.Forms.CheckBox
    Friend WithEvents LabelBottom As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cboEmpCreater As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents LinkEmpCreater As System.Windows.Forms.LinkLabel
    Friend WithEvents lbPay As System.Windows.Forms.Label
    Friend WithEvents lbNoConLai As System.Windows.Forms.Label
    Friend WithEvents T_Reset As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lbTmp As System.Windows.Forms.Label
    Friend WithEvents ChAuto As System.Windows.Forms.CheckBox

    Private choose As Integer

    Private mOld As MLS_Income
    ''' <summary>
    ''' Each of these flags starts False until code sets it.
    ''' </summary>
    Private f_CellUpdate As Boolean
    Private f_SecA As Boolean
    Private f_SecE As Boolean
    Private isChangeBank As Boolean

    Private fChange As Boolean
    Private fcboObject As Boolean
    Private f As Boolean
    Private fGridDiscount As Boolean
    Private fGrid As Boolean
    Private fGridPayment As Boolean
    Private IsAuto As Boolean
    Private fff As Boolean
    Private ff As Boolean
    ''' <summary>
    ''' Starts as Date.MinValue until assigned.
    ''' </summary>
    Private dtValueOLD As Date
End Class
