' Declares the designer-side fields of the partial form class: toolbar, grid drop-downs, editors,
' buttons, labels, a serial port, one private date and a Win32 keyboard import. Each control is a
' WithEvents field, so Handles-clause handlers elsewhere in the class attach once an instance is
' assigned, and the field holds Nothing until then.
Imports TorbeVia.BLL
Imports TorbeVia.Ulti
Imports TorbeVia.Model
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmNewOrder
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Friend WithEvents tbManager As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents GridStoreKM As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents RFromDeposit As System.Windows.Forms.RadioButton
    Friend WithEvents lbDeposit As System.Windows.Forms.Label
    Friend WithEvents bntSAVE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents bntPrint As Infragistics.Win.Misc.UltraButton
    ''' <summary>
    ''' SerialPort raises events such as DataReceived on a worker thread, so a handler must marshal
    ''' back with Invoke before touching any of these controls.
    ''' </summary>
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents lbKyHieuHD As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtCardNo As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txtFind2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Ch2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents bntTest As System.Windows.Forms.Button
    Friend WithEvents T_ViewImage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_AddImage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cboNVGiao As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents lbnvgiao As System.Windows.Forms.Label
    Friend WithEvents lblPaymentNearest As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtDebug As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents PanelGiaBQ As System.Windows.Forms.Panel
    Friend WithEvents txtBQAll As System.Windows.Forms.TextBox
    Friend WithEvents txtBQ As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents ChNote As System.Windows.Forms.CheckBox
    Friend WithEvents bntHisSale As Infragistics.Win.Misc.UltraButton
    ''' <summary>
    ''' This button is Public rather than Friend, so code outside the assembly can reach it too.
    ''' </summary>
    Public WithEvents bntIncome As Infragistics.Win.Misc.UltraButton


#Region "Khai bao bien"
#End Region
    ''' <summary>
    ''' This field holds DateTime.MinValue until code assigns it.
    ''' </summary>
    Private d_ngaythanhtoangannhat As DateTime

    ''' <summary>
    ''' Declare statements are implicitly Shared. Each call sends one synthetic key event, so a full
    ''' keystroke takes a call with dwFlags 0 followed by one with the key-up flag.
    ''' </summary>
    Public Declare Sub keybd_event Lib "user32" (ByVal bVk As Byte, ByVal bScan As Byte, ByVal dwFlags As Integer, ByVal dwExtraInfo As Integer)
End Class
