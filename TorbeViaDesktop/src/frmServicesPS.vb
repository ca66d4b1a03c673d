' Designer half of the frmServicesPS form. It disposes the designer's component container and
' declares the form's WithEvents controls: check boxes, labels, a context menu, two menu items, an
' Infragistics combo, Infragistics text editors and a plain text box. It also declares one private
' Boolean flag.
Imports Infragistics.Excel
Imports System.Data.SqlClient
Imports System.IO.Stream
Imports System.IO.StreamReader
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports System.Web
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmServicesPS
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Form's disposal run even if disposing the component container
        ' throws.
        Try
            ' disposing is False when called from the finalizer, when managed objects must not be
            ' touched; components stays Nothing if the designer added no components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Releases the window handle and child controls; it runs after the container so the
            ' form is torn down last.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls' events, and Friend makes them
    ''' reachable from elsewhere in the assembly.
    ''' </summary>
    Friend WithEvents ChObj As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ctMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents T_ExportExcel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_ImportExcel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cbokyhieu As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ChEdit As System.Windows.Forms.CheckBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents txtPercent As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtMPercent As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtEmail As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtdiengiai As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtCCCD As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents PassportNumber As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents RelatedUnitCode As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label17 As System.Windows.Forms.Label

#Region "Declaration"
    ''' <summary>
    ''' Dim at class level makes this field Private, and it starts as False until code sets it.
    ''' </summary>
    Dim fGrid As Boolean
#End Region

End Class
