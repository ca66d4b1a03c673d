' Declares part of a Windows Forms form: disposal that releases its component container, controls
' declared WithEvents, Boolean state flags, and helper objects created along with each instance.
' The constructor builds the layout through InitializeComponent.
Imports TorbeVia.BLL
Imports TorbeVia.TransHQ
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Excel = Microsoft.Office.Interop.Excel
Imports Infragistics.Win.UltraWinTabbedMdi
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports System.ComponentModel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmReportOfImport
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if releasing the components throws.
        Try
            ' Components are released only on an explicit Dispose call, not from the finalizer,
            ' and only if the container was ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lbCN As System.Windows.Forms.Label
    Friend WithEvents cboCN As System.Windows.Forms.ComboBox
    Friend WithEvents cbobranch As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chDeposit As System.Windows.Forms.CheckBox
    Friend WithEvents chDefault As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' WithEvents lets methods declared with Handles cls receive its events.
    ''' </summary>
    Private WithEvents cls As New B_ReportOfImport
    Dim m_isLoad As Boolean = False
    Private isMulti As Boolean = False
    Private IsOptionObj As Boolean = False
    Private IsOptionPro As Boolean = False
    Dim f_SecE As Boolean = False
    Dim f_SecA As Boolean = False
    Dim f_SecD As Boolean = False
    Dim f_SecR As Boolean = False
    Dim f_XemTrongNgay As Boolean = False
    Dim frm As New FrmProcess
    Dim thread As Threading.Thread
    Dim fPageLoad As Boolean = False
    Dim clp As New BProduct
    Dim clsIncome As New BIncome
    Dim fcboProduct As Boolean = False
    Dim fcboUnit As Boolean = False
    ''' <summary>
    ''' Unlike the other flags, IsAll starts True.
    ''' </summary>
    Dim IsAll As Boolean = True
#Region "Constructor"
    ''' <summary>
    ''' Field initializers run before InitializeComponent, so cls, frm, clp and clsIncome already
    ''' exist when the controls are built.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
#End Region
End Class
