' Holds the designer-side part of a search form: its controls, a BObject whose events it can
' handle, query and flag fields, and construction and disposal.
Imports TorbeVia.Ulti
Imports TorbeVia.BLL

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSearchPro
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnEdit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents T_DetailInfo As System.Windows.Forms.ToolStripMenuItem

#Region "Variable _ Object"
    ''' <summary>
    ''' WithEvents lets form methods with Handles clauses react to this BObject's events.
    ''' </summary>
    Private WithEvents b As BObject = New BObject
#End Region

    Private f_SecA As Boolean = False
    Private f_SecE As Boolean = False

    Dim strSQL As String = "", tbName As String, colName As String
    Dim iTag As Integer = -1, tb As DataTable = Nothing, s As String = ""
    Dim sID As String = "", sCode As String, sDisplay As String, sTable As String, fGrid As Boolean = False
    Dim isQCachDLuongMSac As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components is disposed only on explicit disposal and only if it was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' In Finally so base disposal runs even if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
