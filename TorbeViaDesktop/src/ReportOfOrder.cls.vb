' Gives the form its shared state (business-layer objects, Boolean flags that all start False, and
' a progress form with an empty thread slot) and builds its designer controls on construction.
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win

Partial Public Class frmReportOfOrder
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' WithEvents lets methods in this class handle this object's events through Handles clauses.
    ''' </summary>
    Private WithEvents cls As BLL.B_ReportOfOrder = New BLL.B_ReportOfOrder
    Private clsIncome As BLL.BIncome = New BLL.BIncome
    Dim m_isLoad As Boolean = False
    Dim IsOptionObj As Boolean = False
    Dim IsOptionPro As Boolean = False

    Dim f_SecE As Boolean = False
    Dim f_SecA As Boolean = False
    Dim f_SecD As Boolean = False
    Dim f_SecR As Boolean = False
    Dim f_XemTrongNgay As Boolean = False

    Dim frm As FrmProcess = New FrmProcess
    ''' <summary>
    ''' Stays Nothing until a thread is assigned.
    ''' </summary>
    Dim thread As System.Threading.Thread
    Dim fPageLoad As Boolean = False
    Dim clp As BLL.BProduct = New BLL.BProduct

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
