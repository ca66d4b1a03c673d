' Partial Windows Forms class holding the form's field state and lifetime: the constructor builds
' the controls via InitializeComponent, and Dispose releases the component container before the
' base form.
Option Explicit On
Option Strict On

Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinTree
Imports TorbeVia.BLL
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Excel
Imports TorbeVia.Ulti

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSearchCus
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnEdit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents T_DetailInfo As System.Windows.Forms.ToolStripMenuItem

#Region "定义变量"

    ''' <summary>
    ''' Created during field initialization, before the constructor body runs; WithEvents lets
    ''' handlers elsewhere in the class bind to its events.
    ''' </summary>
    Private WithEvents b As New BObject

    Private f_SecA As Boolean = False   '专用变量
    Private f_SecE As Boolean = False
    Const s_SearchFile As String = "SearchCus" '动态查询文件名
    Dim strSQL As String = ""
    Dim tbName As String
    Dim colName As String
    ''' <summary>
    ''' Starts at -1 rather than a valid index.
    ''' </summary>
    Dim iTag As Integer = -1
    Dim tb As DataTable = Nothing
    Dim s As String = ""
    Dim sID As String = ""
    Dim sCode As String
    Dim sDisplay As String
    Dim sTable As String
#End Region

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' AndAlso skips the call when no components were ever added.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Inside Finally, so the base form still disposes even if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
