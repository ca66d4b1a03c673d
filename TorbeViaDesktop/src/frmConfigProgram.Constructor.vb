' Holds the form's constructor, the TorbeVia.BLL objects whose events it handles, state fields
' shared with its other partial parts, and the disposal override.
Imports TorbeVia.Model
Imports TorbeVia.BLL
Partial Public Class frmConfigProgram
    Inherits Form

    Private WithEvents bCfg As New B_ConfigProgram
    Private WithEvents b As New BPublic
    Private WithEvents po As New BPaymentOrder
    Private WithEvents pi As New BPaymentImport
    Private m As New MConfigProgram
    Private s_Version_Data As String = ""
    Private fGrid As Boolean = False
    Private fGridColBar As Boolean = False

    ''' <summary>
    ''' InitializeComponent builds the designer controls, so it must run before anything touches
    ''' them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form is disposed even if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
