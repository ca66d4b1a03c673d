' Holds the designer-generated half of a report form, declaring its filter controls, action
' buttons and per-instance state. Most controls are declared WithEvents so their events can be
' handled with Handles clauses, and the constructor calls InitializeComponent to create them.
' Dispose releases the shared component container before the base form cleans up. The fields after
' the region start at their defaults and are created or set when each form instance is
' constructed.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.Ulti
Imports Microsoft.VisualBasic
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinEditors
Imports System.Threading
Imports System.Drawing.Imaging
Imports Microsoft.Office.Core
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports TorbeVia.TransHQ
Imports Infragistics.Win.Misc
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmReportOfStore
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
    ''' <summary>
    ''' Container for designer components that need disposal; it may stay Nothing, which Dispose
    ''' checks before using it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' InitializeComponent must run here first, because until it does every WithEvents control
    ''' field below is Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base form's Dispose run even if disposing the component
        ' container throws.
        Try
            ' When disposing is False the call comes from finalization, so managed objects such as
            ' the container are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Friend WithEvents dtFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbGroup As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cmbStore As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cmbProduct As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cmbUnit As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmbUnitExt As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cmbPayMent As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmbPaymentImport As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents bntRefresh As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Groupboxdk As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lstFunc As System.Windows.Forms.ListBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents pic1 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents lblPicvidu As System.Windows.Forms.LinkLabel
    Friend WithEvents cmbkykiem As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents lblOpenfile As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' Field initializers run before the constructor body, so this B_Report is built from
    ''' ModMain.m_UIDLogin's value at the moment the form is instantiated, before
    ''' InitializeComponent runs. WithEvents lets its raised events be handled like a control's.
    ''' </summary>
    Private WithEvents cls As New B_Report(ModMain.m_UIDLogin)
    Friend WithEvents chAllXNT As System.Windows.Forms.CheckBox
    Friend WithEvents dtTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents bntPrint As Infragistics.Win.Misc.UltraButton
    Friend WithEvents LinkGroupProduct As System.Windows.Forms.LinkLabel
    Friend WithEvents btnFinGroupPro As Infragistics.Win.Misc.UltraButton
    Friend WithEvents LinkProduct As System.Windows.Forms.LinkLabel
    Friend WithEvents btnFinProduct As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ChFifo As System.Windows.Forms.CheckBox
    Friend WithEvents bntMultiStore As Infragistics.Win.Misc.UltraButton
    Friend WithEvents chGroupStore As System.Windows.Forms.CheckBox
    Friend WithEvents chShowZero As System.Windows.Forms.CheckBox
    Friend WithEvents cboKhachHang As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboSupplier As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cbobranch As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lbMau As System.Windows.Forms.Label
    Friend WithEvents cboForm As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Class-level Dim fields like this one are Private in Visual Basic and start False with each
    ''' new instance.
    ''' </summary>
    Dim m_isLoad As Boolean = False
#End Region

    Dim IsOptionStore As Boolean = False
    Dim IsOptionGroup As Boolean = False

    ''' <summary>
    ''' The four Boolean fields declared together all start False, since no initializer is given.
    ''' </summary>
    Dim f_SecE, f_SecA, f_SecD, f_SecR As Boolean
    Dim f_XemTrongNgay As Boolean = False

    ''' <summary>
    ''' A fresh FrmProcess is created with every instance of this form, even if it is never shown.
    ''' </summary>
    Dim frm As New FrmProcess
    ''' <summary>
    ''' Stays Nothing until a Thread is assigned, so any use must check or assign it first.
    ''' </summary>
    Dim thread As Thread
    Dim clp As New BProduct
    ''' <summary>
    ''' These three flags start False for each new form instance.
    ''' </summary>
    Dim fPageLoad As Boolean = False
    Dim fcmbProduct As Boolean = False
    Dim fcmbUnitExt As Boolean = False

End Class
