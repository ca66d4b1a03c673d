' Declares part of a Windows Forms form built on Infragistics editors, a tab page and an address
' grid, together with business-layer objects for objects, nationalities, districts, provinces and
' contacts. Plain fields keep the form's state as Boolean flags, a position, an ID and a selected
' key.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports Infragistics.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmNewObject
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The component container is disposed only when disposing is True (an explicit Dispose
        ' call, not finalization), and the Nothing check covers a form that never created one.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal runs in both cases, so the form's own resources are released even without
        ' a container.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents txt3140 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents GridAddress As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Company As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents CCCD As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label37 As System.Windows.Forms.Label

    ''' <summary>
    ''' These four are declared WithEvents so that Handles clauses in this class can receive their
    ''' events.
    ''' </summary>
    Private WithEvents b As New BObject
    Private WithEvents bn As New BNationalities
    Private WithEvents bD As New BDistrict
    Private WithEvents bp As New BProvinces
    ''' <summary>
    ''' Declared without WithEvents, so Handles clauses cannot bind to events from these two.
    ''' </summary>
    Dim clsP As New BPublic
    Dim bContact As New BContacts
    Dim vitri As Integer
    Dim s_ID As String
    Dim f_valid As Boolean = False
    ''' <summary>
    ''' This is the only Public field, and it starts as an empty string rather than Nothing.
    ''' </summary>
    Public m_ObjectGroupID As String = ""
    Dim showDAL As Boolean = False
    Dim keySelect As String = ""
    Dim fSAVE As Boolean = False
    Dim fPageLoad As Boolean = False
    ''' <summary>
    ''' Each of the three flags declared on this line starts as False.
    ''' </summary>
    Dim f_SecE As Boolean = False, f_SecA As Boolean = False, f_SecD As Boolean = False
    Dim fInitCus As Boolean = False
    Dim fcboProvince As Boolean = False
    Dim fcboDistrict As Boolean = False
    Dim fGridContact As Boolean = False
    Dim fGridTrans As Boolean = False, fLoadDebt As Boolean = False

    ''' <summary>
    ''' InitializeComponent runs first, so any code added after it can rely on the designer-declared
    ''' controls being set up.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
