' Windows Forms designer part of an install-entry form that declares its grid combos, buttons,
' text box and check box, creates three business-layer objects, and keeps string, flag and date
' fields that hold selection, edit and prior-value state between event handlers.
Imports TorbeVia.Model
Imports Infragistics.Win.UltraWinGrid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmNewInstall
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Controls are built here, so any code that touches the WithEvents control fields must run
    ''' after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The disposing check keeps managed components from being released during finalization,
        ' and the Nothing check covers a form with no designer components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cboStoreMaterial As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents T_AddMaterial As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnAdd As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cboEndPro As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents txtQty As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents btnCalPrice As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnCalMaterial As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnAddMaterial As Infragistics.Win.Misc.UltraButton
    Friend WithEvents LinkPro As System.Windows.Forms.LinkLabel
    Friend WithEvents chkAutoIPrice As System.Windows.Forms.CheckBox
    Friend WithEvents GridStoreMetarial As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents GridStore As Infragistics.Win.UltraWinGrid.UltraDropDown

    ''' <summary>
    ''' Field initializers create these objects before the constructor body runs, so each form
    ''' instance owns its own set.
    ''' </summary>
    Private WithEvents b As New BLL.B_Ls_Import_EndProduct
    Private WithEvents bTran As New BLL.BTrans
    Private WithEvents clsp As New BLL.BPublic

    Private strEvent As String = ""
    Private sSelect As String = ""
    Private fEdit As Boolean = False
    Private f_Show As Boolean = False

    Private f_SecA As Boolean = False
    Private f_SecE As Boolean = False
    Private f_SecXemgiamua As Boolean = False
    ''' <summary>
    ''' The string literal becomes a Date by implicit conversion, which needs Option Strict Off.
    ''' </summary>
    Private dtOLDDate As Date = "1900-1-1"
    Private fGrid As Boolean = False
    Private sIDOld As String = ""
    Private sNumberIDOld As String = ""
    Private dtValueOLD As Date = "1900-1-1"

End Class
