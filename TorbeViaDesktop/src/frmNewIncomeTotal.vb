' Holds the instance state for this part of the form: helper objects, two event-raising business
' objects, text keys, flags and a date, plus a constructor that builds the designer controls.
Imports TorbeVia.BLL
Imports TorbeVia.Ulti
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports TorbeVia.Model
Imports Infragistics.Win.Misc

Partial Public Class frmNewIncomeTotal

#Region "KHAI BAO BIEN"
    Dim clsuf As New ClsFormatUltraGrid
    Dim clsu As New ClsUti
    ''' <summary>
    ''' WithEvents lets Handles clauses on this class receive events raised by this object.
    ''' </summary>
    Private WithEvents b As New B_IncomeTotal
    Private WithEvents bIc As New BIncome
    Dim sIDOld As String = ""
    Dim sNumberIDOld As String = ""
    Dim clsp As New BPublic
    Dim keySelect As String = ""
    Dim fGrid As Boolean = False
    Dim fGridR As Boolean = False
    Dim f_SecA As Boolean = False
    Dim f_SecE As Boolean = False
    Dim ID As String = ""
    Dim dtValueOLD As Date = CDate("1900-1-1")
#End Region

    ''' <summary>
    ''' InitializeComponent runs first so that the designer-created controls exist before any other
    ''' code uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
