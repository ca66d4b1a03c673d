' Partial SMS form class: the constructor builds the designer controls, the Dispose override
' releases the designer's component container before the base form, and fields hold the password,
' link and button controls plus Boolean flags that all start False.
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports getDataSocket
Imports TorbeVia.BLL
Imports TorbeVia.Ulti
Imports TorbeVia.Model
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win
Imports System.ComponentModel
Imports System.Security.Cryptography

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSMS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run first so that the controls exist before any later setup.
    ''' </summary>
    Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes MyBase.Dispose run even if disposing the container throws.
        Try
            ' The container is disposed only on an explicit Dispose call, and is skipped when it
            ' was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtRePass As System.Windows.Forms.TextBox
    Friend WithEvents txtPassNew As System.Windows.Forms.TextBox
    Friend WithEvents btnChangePass As Infragistics.Win.Misc.UltraButton
    Friend WithEvents LinkChangePass As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkMoney As System.Windows.Forms.LinkLabel
    Friend WithEvents Button1 As System.Windows.Forms.Button

    Private WithEvents b As New B_SMS

    Dim fGridFormSMS As Boolean = False
    Dim fAdd As Boolean = False
    Dim fDel As Boolean = False
    Dim fEdit As Boolean = False
    Dim fGridSendSMS As Boolean = False
    Dim fGrid As Boolean = False
    Dim fGridInfo As Boolean = False
End Class
