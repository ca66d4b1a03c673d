' Holds the designer half of a Windows Forms form: the disposal of its component container, the
' WithEvents fields for its Infragistics and standard controls, and a declaration of the user32
' keybd_event function. The fields are only references. Because they are WithEvents, Handles
' clauses in the partial class can bind to them.
Imports TorbeVia.BLL
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmNewImportReturns
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base Dispose still runs if disposing the component
        ' container throws, so the form's window handle is always released.
        Try
            ' Components are released only when disposing is True, meaning an explicit Dispose
            ' call rather than finalization. The Nothing check covers a form whose container was
            ' never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a new control to any of these WithEvents fields detaches the Handles-bound event
    ''' handlers from the old control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents CboObjectGroup As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents chkNoFilterProduct As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents lblStore1 As System.Windows.Forms.Label
    Friend WithEvents cboStore1 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents txtFind1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtFind2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lbProduct As System.Windows.Forms.Label
    Friend WithEvents GridProduct As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents PanelPayMent As System.Windows.Forms.Panel
    Friend WithEvents txttienTTCK As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents cboCurrCK As System.Windows.Forms.ComboBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtCongno As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtMathe As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtPhicathe As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents cboloaithe As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents cbotaikhoan As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents chCathe As System.Windows.Forms.CheckBox
    Friend WithEvents chChuyenkhoan As System.Windows.Forms.CheckBox
    Friend WithEvents txtchuyenkhoan As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents chTienmat As System.Windows.Forms.CheckBox
    Friend WithEvents txtThanhtoan As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents cboCurrTM As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtTienmat As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents chkIsDebt As System.Windows.Forms.CheckBox
    Friend WithEvents txtExchangeVND As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblExchangeVND As System.Windows.Forms.Label
    Friend WithEvents gridStore As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents cboPrice As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents txtCardNo As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Ch2 As System.Windows.Forms.CheckBox
    Friend WithEvents T_ViewImage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_AddImage As System.Windows.Forms.ToolStripMenuItem

#Region "Declare"
#End Region

    ''' <summary>
    ''' A Declare statement inside a class is implicitly Shared, so it is called without a form
    ''' instance. It injects a synthetic keystroke into the input stream. A full key press needs two
    ''' calls, one without and one with the KEYEVENTF_KEYUP flag in dwFlags; otherwise the key stays
    ''' logically held down.
    ''' </summary>
    Public Declare Sub keybd_event Lib "user32" (ByVal bVk As Byte, ByVal bScan As Byte, ByVal dwFlags As Integer, ByVal dwExtraInfo As Integer)
End Class
