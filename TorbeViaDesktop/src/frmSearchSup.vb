' Holds the designer-side state of a Windows Forms search form: a component container, an edit
' button, a detail menu item, an event-raising BObject, and text, table and flag fields that start
' empty, False or -1. Dispose releases the container only on an explicit dispose.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.Ulti
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Misc
Imports TorbeVia.Desktop.UltraGrid.Excel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSearchSup
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnEdit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents T_DetailInfo As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' The field initializer creates this object before InitializeComponent runs in the
    ''' constructor.
    ''' </summary>
    Private WithEvents b As BObject = New BObject
    Dim f_SecA As Boolean = False
    Dim f_SecE As Boolean = False
    Const s_SearchFile As String = "SearchSup"

    Dim strSQL As String = ""
    Dim tbName As String
    Dim colName As String
    Dim iTag As Integer = -1
    Dim tb As DataTable = Nothing
    Dim s As String = ""
    Dim sID As String = ""
    Dim sCode As String
    Dim sDisplay As String
    Dim sTable As String
    Dim fGrid As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False, the container is left untouched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Because this is in Finally, base disposal still runs if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
