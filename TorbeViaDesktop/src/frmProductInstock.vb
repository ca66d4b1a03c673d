' Holds the designer-managed part of a Windows form with a tab page, an Infragistics grid and a
' button, plus private flags, a data table and three business-layer objects whose events the form
' can handle. The constructor builds the controls, and Dispose releases the component container
' before the base form.
Imports TorbeVia.BLL
Imports TorbeVia.Ulti
Imports TorbeVia.Model
Imports Infragistics.Win.UltraWinGrid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmProductInstock
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents grdInstock_FIFO As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents btnDetailFIFO As System.Windows.Forms.Button

    Private fRe As Boolean = False
    Private dW As Long
    Private dH As Long

    ''' <summary>
    ''' Created by field initializers before the constructor body runs, and declared WithEvents so
    ''' Handles clauses can bind their events.
    ''' </summary>
    Private WithEvents b As New BPR_Product_Store
    Private WithEvents cls As New BProduct
    Private WithEvents bSt As New B_OptionSelectStore

    Private fSelect As Boolean = False
    Private sSelect As String = ""
    Private fPageLoad As Boolean = False
    Private fGrid As Boolean = False

    Private tbStore As DataTable = Nothing

    Private fTinhgiavon As Boolean = False

    Private fSelectGroup As Boolean = False

    Private fGridFIFO As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container may be Nothing, and it is released only on explicit disposal, not during
        ' finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
