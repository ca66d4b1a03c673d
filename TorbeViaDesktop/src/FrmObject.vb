' Windows Forms designer part of a form that frees its component container on disposal, declares
' five menu items that raise events, and keeps a private list of contact records.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabControl
Imports System.Data.SqlClient
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.Ulti
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmObject
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is only disposed on explicit disposal, and is skipped when it was never
        ' created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base cleanup runs whether or not disposing is true.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind click handlers to these items.
    ''' </summary>
    Friend WithEvents T_ImportPriceLevel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_ImportAddress As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_UpdateInfo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_ImportCompany As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_ImportCCCD As System.Windows.Forms.ToolStripMenuItem

#Region "Designer"
#End Region
    ''' <summary>
    ''' A class-level Dim is Private, and the list stays Nothing until it is assigned.
    ''' </summary>
    Dim arrOContact As IList(Of MPR_Object_Contact)

End Class
