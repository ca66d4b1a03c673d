' Holds the form's instance state, which is a set of helper objects plus flags, a counter, a
' number and a date that start at fixed values; the constructor only builds the designer controls.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.Ulti
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports TorbeVia.Barcode
Partial Public Class frmNewInMaintenance_Supplier
    ''' <summary>
    ''' Declared WithEvents so that Handles clauses in this class can bind to its events.
    ''' </summary>
    Dim WithEvents b As New B_InMaintenance_Supplier
    Dim clsu As New ClsUti
    Dim clsuf As New ClsFormatUltraGrid
    Dim clsp As New BPublic

    Dim sSelect As String = ""
    Dim fEdit As Boolean = False

    Dim bp As New BProduct
    Dim fPageLoad As Boolean = False

    Dim fGridProduct As Boolean = False
    Dim TonHienTai As Double = 0

    Dim fGrid As Boolean = True
    Dim fGridUnit As Boolean = False

    Dim fcboObjet As Boolean = True
    ''' <summary>
    ''' The string literal is implicitly converted to a Date when the form instance is created.
    ''' </summary>
    Dim dtValueOLD As Date = "1900-1-1"

    Dim fTextChange As Boolean = False
    Dim iState As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
