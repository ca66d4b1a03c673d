' Holds the price-level form's shared state, plus its dialog and progress-window handling. Errors
' raised by the BPriceLevel object appear as critical message boxes. ShowDialog(fEdit) stores the
' flag in showDAL, blocks until the form closes and returns keySelect. ShowProgress and
' ProgressRefresh keep a FrmProcess window shown and repainted while thread runs.
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.BLL
Imports TorbeVia.Model
Partial Public Class FrmNewPriceLevel
    Inherits System.Windows.Forms.Form

#Region "Khai bao bien private"
    Private WithEvents b As New BPriceLevel
    Private m As MLS_PriceLevel = New MLS_PriceLevel
    Private f_ok As Boolean = False
    Private tb As New DataTable
    Private showDAL As Boolean = False
    Private keySelect As String = ""
    Private f_Change As Integer = 0
    Private IDProduct As String = ""
    Private frm As FrmProcess = New FrmProcess
#End Region
    Dim f_SecE As Boolean = False
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Public Sub New(ByVal IDPro As String)

        ' IDProduct is set before InitializeComponent, so any code reached from
        ' InitializeComponent already sees it.
        IDProduct = IDPro
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Public Overloads Function ShowDialog(ByVal fEdit As Boolean) As String
        showDAL = fEdit
        ShowDialog()
        ' keySelect starts as an empty string, so callers get that unless it changes before the
        ' dialog closes.
        Return keySelect
    End Function

    Private Sub ShowProgress(ByVal strTitle As String)
        ' frm is built when the form is created and is only rebuilt if it has been set to Nothing.
        If frm Is Nothing Then
            frm = New FrmProcess
        End If
        frm.Owner = Me
        frm.StartPosition = FormStartPosition.CenterScreen
        frm.Title = strTitle
        frm.Show()
        Me.frm.Refresh()
    End Sub

    Private Sub ProgressRefresh()
        Try
            While thread IsNot Nothing AndAlso thread.ThreadState = Threading.ThreadState.Running
                If frm IsNot Nothing Then
                    ' BeginInvoke queues Refresh on frm's own UI thread instead of calling it from
                    ' this polling loop.
                    frm.BeginInvoke(New MethodInvoker(AddressOf frm.Refresh))
                    Threading.Thread.Sleep(200)
                End If
            End While
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        ClearMemoryUses()
    End Sub

    Private Sub FrmNewPriceLevel_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
    End Sub
#Region "Thuat toan tang giam gia"
    Private fGrid As Boolean = False
    Private isSelect As Boolean = False
    Dim arrPro As New List(Of MPR_PriceLevel_Detail)
#End Region
End Class
