' Holds the designer-managed members of a Windows Forms form: toolbar dock areas, combos, text
' editors, labels, checkboxes and menu items, plus Boolean flags and mode fields for the form's
' state. The Dispose override releases the component container before the base form cleans up.
Imports System.Windows.Forms
Imports System.Resources
Imports Infragistics.Win.UltraWinGrid
Imports System.Deployment.Application
Imports Infragistics.Win
Imports TorbeVia.Desktop.FrmNewOrder

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmNewQuote
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only an explicit Dispose passes disposing True, so managed components are released only
        ' then; components stays Nothing when no component needed a container, so the check avoids
        ' a null reference.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on every path, so the form's handle and child controls are released
        ' even when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These four dock areas are Private WithEvents, so only this class can attach Handles clauses
    ''' to them, while the Friend fields below are reachable from any code in the same assembly.
    ''' </summary>
    Private WithEvents _pnlMain_Fill_Panel_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private WithEvents _pnlMain_Fill_Panel_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private WithEvents _pnlMain_Fill_Panel_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private WithEvents _pnlMain_Fill_Panel_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents cboContact As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents GridUnit As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents LinkGroupObject As System.Windows.Forms.LinkLabel
    Friend WithEvents CboObjectGroup As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents chkNoFilterProduct As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents CollapsibleSplitter1 As NJFLib.Controls.CollapsibleSplitter
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents txtFind1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtFind2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lbProduct As System.Windows.Forms.Label
    Friend WithEvents txtSIDFromHQ As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lnkGetHQ As System.Windows.Forms.LinkLabel
    Friend WithEvents cboStatus As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Ch2 As System.Windows.Forms.CheckBox
    Friend WithEvents T_ViewImage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_AddImage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_AddProduct As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Public, so any code holding a reference to the form can set this mode.
    ''' </summary>
    Public loadMode As LoadModes
    Private sLevelPriceSelect As String
    Private fGridProduct As Boolean
    Private f_ShowIDPro2 As Boolean
    ''' <summary>
    ''' A class-level Dim is Private, and each of these Booleans starts as False until assigned.
    ''' </summary>
    Dim fGrid As Boolean
    Dim fGridUnit As Boolean
    Dim fShowMess As Boolean
    Private f_SecA, f_SecE As Boolean
    Dim bExistsPriceLevel As Boolean
    Dim fPageLoad As Boolean
    Dim s_NumberDownload As String
    Dim fTextChange As Boolean
    Private iLock As Integer
    Private ff As Boolean
    ''' <summary>
    ''' Until it is assigned, this holds DateTime.MinValue.
    ''' </summary>
    Dim dtValueOLD As DateTime
    '------------------------------------------------------------------------
    Declare Sub keybd_event Lib "user32" (ByVal bVk As Byte, ByVal bScan As Byte, ByVal dwFlags As Integer, ByVal dwExtraInfo As Integer)
End Class
