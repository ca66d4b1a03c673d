' Holds the designer-side part of a Windows Forms form: a Dispose override that releases the
' designer's component container before the base form, and menu-item fields declared WithEvents so
' Handles clauses in the class can bind to their events.
Imports System.ComponentModel.DefaultValueAttribute
Imports Infragistics.Win.UltraWinEditors
Imports TorbeVia.BLL
Imports TorbeVia.Ulti
Imports TorbeVia.TransHQ
Imports Infragistics.Win.UltraWinGrid
Imports System.Web.Services
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Excel
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing
Imports office = Microsoft.Office.Core
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.io
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmProduct
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container may be Nothing when the designer added no container-owned components, and
        ' disposing is False on the finalizer path, where managed objects must not be touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths so the form's own handle and controls are always released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents QuiCáchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_UpdateImage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_AddIMG As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Copy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_ImportDisEmp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_UpdateNote As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_UpdateGroup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HiệuLựcToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VATToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem


    ''' <summary>
    ''' Dispose does not touch this thread, since it is not in the components container.
    ''' </summary>
    Private thread As System.Threading.Thread

End Class
