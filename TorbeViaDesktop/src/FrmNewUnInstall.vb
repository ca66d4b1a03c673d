' Holds the designer-side part of a Windows Forms form: Infragistics combos, drop-downs, a text
' editor and buttons, plus private fields for flags, old values and helper objects. The
' constructor builds the controls, and Dispose releases the designer's component container before
' the base form's own cleanup.
Imports System.Data.SqlClient
Imports TorbeVia.BLL
Imports Infragistics.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmNewUnInstall
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run first so the WithEvents control fields are assigned before any
    ''' handler can touch them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False, the call comes from finalization, where other managed objects
        ' must not be touched; components may also be Nothing.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form's Dispose runs on both paths, releasing its window handle and child
        ' controls.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cboEndPro As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtQty As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents btnCalMaterial As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cboStoreMaterial As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnAddMaterial As Infragistics.Win.Misc.UltraButton
    Friend WithEvents GridStoreMetarial As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents GridStore As Infragistics.Win.UltraWinGrid.UltraDropDown

#Region "Khai bao bien"

    ''' <summary>
    ''' Because the field is declared WithEvents, any Handles clauses on b are wired as soon as the
    ''' field is initialised.
    ''' </summary>
    Private WithEvents b As New B_Ls_Export_EndProduct
    Private clsp As New BPublic
    Private strEvent As String = ""
    Private sSelect As String = ""
    Private fEdit As Boolean = False
    Private f_Show As Boolean = False

    Private f_SecA As Boolean = False
    Private f_SecE As Boolean = False
    Private dtOLDDate As DateTime = CDate("1900-1-1")
    Private fGrid As Boolean = False
    ''' <summary>
    ''' Both fields start as empty strings rather than Nothing, so string comparisons against them
    ''' need no null check.
    ''' </summary>
    Private sIDOld As String = "", sNumberIDOld As String = ""
    Private dtValueOLD As DateTime = CDate("1900-1-1")
#End Region

End Class
