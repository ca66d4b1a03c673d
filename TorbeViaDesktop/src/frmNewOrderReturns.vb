' Designer-generated half of this form. It declares the toolbar manager and its dock areas, a
' context menu with three items, a tooltip and two labels as WithEvents fields, so that Handles
' clauses can bind their events. It releases the component container when the form is disposed,
' and imports the Win32 keyboard-event call.
Imports <xmlns:ns="GetDataSocket.xsd">
Imports TorbeVia.BLL
Imports TorbeVia.Ulti
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.Model
Imports System.Drawing.Font
Imports Microsoft.Office.Interop
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Documents.Excel
Imports System.Drawing.Printing
Imports <xmlns:TT = "TranSport.xsd">
Imports <xmlns:soap="http://schemas.xmlsoap.org/soap/envelope/">
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmNewOrderReturns
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base dispose run even if disposing the container throws.
        Try
            ' When disposing is False, the call comes from the finalizer, and other managed
            ' objects must not be touched. The components field stays Nothing if the designer
            ' never created a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base form releases its window handle and child controls.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Panel1 and Panel2 each get one dock area per edge, top, bottom, left and right, where
    ''' toolbars can dock.
    ''' </summary>
    Private WithEvents _Panel1_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents tbManager As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Private WithEvents _Panel1_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private WithEvents _Panel1_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private WithEvents _Panel1_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private WithEvents _Panel2_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private WithEvents _Panel2_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private WithEvents _Panel2_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private WithEvents _Panel2_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private WithEvents ctMenuProduct As System.Windows.Forms.ContextMenuStrip
    Private WithEvents T_View As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents LabelBottom As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblton As Infragistics.Win.Misc.UltraLabel
    Private WithEvents T_ViewImage As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents T_AddImage As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' The user32 keybd_event call synthesizes a key press or release; bVk is the virtual-key code,
    ''' and dwFlags selects options such as key-up.
    ''' </summary>
    Declare Sub keybd_event Lib "user32" (ByVal bVk As Byte, ByVal bScan As Byte, ByVal dwFlags As Integer, ByVal dwExtraInfo As Integer)

End Class
