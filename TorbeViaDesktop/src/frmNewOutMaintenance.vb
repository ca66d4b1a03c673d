' Declares the per-form state of a partial Windows Forms class: business-layer objects, several
' declared WithEvents so their events can be handled, boolean flags and a remembered date, plus a
' constructor that builds the designer controls.
Imports TorbeVia.Ulti
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports System.Windows.Forms

Partial Public Class frmNewOutMaintenance
    Private WithEvents bXuatkhac As New BOtherOrder
    Private WithEvents b As New B_OutMaintenance
    Private WithEvents bInc As New BIncome
    Private clsu As New ClsUti
    Private clsuf As New ClsFormatUltraGrid
    Private WithEvents clsp As New BPublic
    Private sSelect As String = ""
    Private fEdit As Boolean = False
    Private WithEvents bPro As New BProduct
    Private fPageLoad As Boolean = False
    Private f_SecE, f_SecA, f_SecD As Boolean
    Private fGrid As Boolean = False
    Private fcboObjet As Boolean = True
    Private fcboChungTu As Boolean = False
    Private dtValueOLD As DateTime = CType("1900-1-1", DateTime)
    Private fGridRep As Boolean = False
    Private fGridProduct As Boolean = False
    Private fGridDV As Boolean = False

    ''' <summary>
    ''' InitializeComponent runs first, so the designer's controls exist before any other code in
    ''' the form uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
