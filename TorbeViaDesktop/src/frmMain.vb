' Declares the designer-managed half of a Windows Forms window: its constructor, its disposal
' logic and the fields for its toolbars, explorer bar, tabbed MDI manager, status bar, labels,
' timers and alert control. It also declares the form's private state flags, counters and helper
' objects. Disposal tears down the designer component container before the base form releases its
' own resources.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.Ulti
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports System.Threading
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinToolbars

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Field initializers such as bPL, timeChat, frmPro and frmShowMsg run before this body, so
    ''' those objects already exist when InitializeComponent executes.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block guarantees the base form is disposed even if disposing the component
        ' container throws.
        Try
            ' When disposing is False the call comes from finalization, so managed components are
            ' left alone; components can also be Nothing if no non-visual components were
            ' registered.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>
    ''' Holds designer-created components that have no parent control so Dispose can release them
    ''' together.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents on these control fields lets methods attach to their events through Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents ToolBar1 As TD.SandBar.ToolBar
    Friend WithEvents btnPre As TD.SandBar.ButtonItem
    Friend WithEvents btnHome As TD.SandBar.ButtonItem
    Friend WithEvents btnNext As TD.SandBar.ButtonItem
    Friend WithEvents btnDanhMuc As TD.SandBar.ButtonItem
    Friend WithEvents btnKhoHang As TD.SandBar.ButtonItem
    Friend WithEvents btnMuaHang As TD.SandBar.ButtonItem
    Friend WithEvents btnBanHang As TD.SandBar.ButtonItem
    Friend WithEvents btnTienTe As TD.SandBar.ButtonItem
    Friend WithEvents btnBaoCao As TD.SandBar.ButtonItem
    Friend WithEvents btnTroGiup As TD.SandBar.ButtonItem
    Friend WithEvents btnThoat As TD.SandBar.ButtonItem
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraStatusBar1 As Infragistics.Win.UltraWinStatusBar.UltraStatusBar
    Friend WithEvents lblRight As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btnNhanVien As TD.SandBar.ButtonItem
    Friend WithEvents btnHeThong As TD.SandBar.ButtonItem
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents tbManager As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _frmMain_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmMain_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmMain_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmMain_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents uExplorerBar As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents bntHD As TD.SandBar.ButtonItem
    Friend WithEvents UltraDesktopAlert1 As Infragistics.Win.Misc.UltraDesktopAlert
    Friend WithEvents bntTheThanhvien As TD.SandBar.ButtonItem
    Friend WithEvents UltraTabbedMdiManager1 As Infragistics.Win.UltraWinTabbedMdi.UltraTabbedMdiManager
    Friend WithEvents bntSCBH As TD.SandBar.ButtonItem

#End Region

#Region " Define "
    Dim value As Boolean = False
    Dim vitri As Integer = -1
    Dim strFormShowDialog As String = ""
    Dim sUID As String = ""
    ''' <summary>
    ''' Created together with the form and declared WithEvents, so its events can be handled from
    ''' this class.
    ''' </summary>
    Private WithEvents bPL As New BPublic
    ''' <summary>
    ''' This timer is never added to the components container, so the Dispose method above does not
    ''' dispose it.
    ''' </summary>
    Private WithEvents timeChat As New System.Windows.Forms.Timer
#End Region
    Dim Add As Boolean = False
    Dim fOpen As Boolean = False
    Dim fRunDownloadMCCQ As Boolean = True
    ''' <summary>
    ''' Created once with the form, so every use shares this single FrmProcess instance; frmShowMsg
    ''' below works the same way.
    ''' </summary>
    Dim frmPro As New FrmProcess
    ''' <summary>
    ''' Stays Nothing until a Thread is assigned, so code must check it before use.
    ''' </summary>
    Dim thread As Thread
    Dim tbDefaultMode As DataTable
    Dim f_HideSearch As Boolean = True
    Dim fRec As Boolean = False
    Dim nCountLoop As Integer = 0
    Dim nCountLoop1 As Integer = 0
    Dim sKeyRecev As String = ""
    Dim nCountDis As Integer = 0
    Dim frmShowMsg As frmMsgInfo = New frmMsgInfo()
    Dim isMsg As Boolean = True
    Dim nCoutLoopHQ As Integer = 0
    Dim str As String = ""
    Dim nCountCnn2SRV As Integer = 0
    Dim nAlertDOB As Integer = 0
    Dim nCountTime As Integer = 0
    Dim fRunPurchaseOrder As Boolean = True
End Class
