Imports TorbeVia.Ulti
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports System.Collections.Generic

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmReportOfTotal
    Inherits System.Windows.Forms.Form

#Region "Khai báo biến dùng chung trong form"
    ' Khai bao cac bien dung trong Form
    Private WithEvents cls As New TorbeVia.BLL.B_ReportOfTotal
    Private m_isLoad As Boolean = False          'Thiet lap trang thai form dang load hay da load roi
    Private IsOptionObj As Boolean = False                    ' Cờ thiết lập trạng thái của RadioButon Ma vung
    Private IsOptionPro As Boolean = False
    ''' <summary>
    ''' Fields declared with Dim at class level are Private. These four flags start False.
    ''' </summary>
    Dim f_SecE, f_SecA, f_SecD, f_SecR As Boolean
    Dim f_XemTrongNgay As Boolean
    ''' <summary>
    ''' A FrmProcess instance is created with every instance of this form, whether or not it is ever
    ''' shown.
    ''' </summary>
    Dim frmP As New FrmProcess
    ''' <summary>
    ''' The thread is only declared here and stays Nothing until assigned.
    ''' </summary>
    Dim thread As System.Threading.Thread
    Dim fPageLoad As Boolean = False                            ' Cờ xác định quyền Xem trong ngày đối với Đối Tượng
    Dim fCmbObject As Boolean = False
    Dim clp As New BLL.BProduct                                 ' Khai báo đối tượng liên kết BLL
    Dim clsIncome As New BLL.BIncome
    Dim fcmbUnitExt As Boolean = False
    ''' <summary>
    ''' IsCus is the only flag in this block that starts True.
    ''' </summary>
    Dim IsCus As Boolean = True
#End Region

    ''' <summary>
    ''' Field initializers above, including the BLL objects and FrmProcess, run before this body.
    ''' The controls below stay Nothing until InitializeComponent returns, so nothing may touch them
    ''' earlier.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes MyBase.Dispose run even if disposing the components container throws, so
        ' the form's own resources are still released.
        Try
            ' components stays Nothing when no designer component needed a container. Managed
            ' objects are only disposed on an explicit Dispose call, never from the finalizer
            ' path.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnMultiObject As Infragistics.Win.Misc.UltraButton
    Friend WithEvents bntSelectOptPro As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ChFifo As System.Windows.Forms.CheckBox
    Friend WithEvents lbNganh As System.Windows.Forms.Label
    Friend WithEvents cboNganh As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents lbStore As System.Windows.Forms.Label
    Friend WithEvents cboStore As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents lbCN As System.Windows.Forms.Label
    Friend WithEvents cboCN As System.Windows.Forms.ComboBox
    Friend WithEvents cbobranch As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label3 As System.Windows.Forms.Label

End Class
