' Holds the state of a partial Windows Forms class: business-layer objects, number format strings,
' boolean flags and cached values, all initialised when the form is constructed. Objects declared
' WithEvents let the class's methods handle their events through Handles clauses.
Imports TorbeVia.BLL
Imports TorbeVia.TransHQ
Imports TorbeVia.Ulti
Imports Infragistics.Win.UltraWinGrid


Partial Public Class FrmNewPurchaseOrder
    Inherits System.Windows.Forms.Form

    Dim clsIncome As New BIncome
    ''' <summary>
    ''' Declaring these WithEvents means reassigning a field detaches handlers from the old instance
    ''' and attaches them to the new one.
    ''' </summary>
    Private WithEvents bo As New BOrder
    Private WithEvents b As New BPurchaseOrder
    Private bp As New BPriceLevel
    Private WithEvents bObject As New BObject
    Private WithEvents bPro As New BProduct
    Private WithEvents clsp As New BPublic
    Dim numrecord As Integer
    Dim ff As Boolean = True
    Public isCopy As Boolean = False
    Private m_OldNumID As Double = 0
    Private AllowZero As Boolean = True
    Private f_CellUpdate As Boolean = True
    Private m_OldDebtLimit As Double = 0
    Private m_oldStateID As Integer = 0
    Private sObjectID As String = ""
    ''' <summary>
    ''' Unlike sObjectID, these strings have no initialiser, so they start as Nothing rather than an
    ''' empty string.
    ''' </summary>
    Private objectName, Debts, fCodeFilter, phone, CusFilter, PlaceOfBirth As String
    Private f_Show As Boolean = False
#Region "param"
    Dim strfilter, strsearch, strPermissions, CodeID As String
    Dim first As Boolean
    Dim FatherValue As String
    Dim f_DiscountProduct As Double = 0
    Dim sSelect As String = ""
    Dim fEdit As Boolean = False
    ''' <summary>
    ''' Grouped with up to two decimals, so 1234.567 shows as "1,234.57" and 5 as "5".
    ''' </summary>
    Dim FormatPrice As String = "#,##0.##"
    ''' <summary>
    ''' Whole numbers only, so 1234.56 shows as "1,235".
    ''' </summary>
    Dim FormatTotal As String = "#,##0"
    Dim FormatTotalRow As String = "#,##0"
    Private s_ID As String = ""
    Private ask As Boolean = False
    Dim fPageLoad As Boolean = False
    Dim f_SecA As Boolean = False
    Dim f_SecE As Boolean = False
    Dim f_Secin As Boolean = False
    Private IsPriceDown As Boolean = True
    Private f_EditPrice As Boolean = False
    Private f_EditDiscount As Boolean = False
    Private fChangeObject As Boolean = False
    Private bExistsPriceLevel As Boolean = False
    Private _dtNear As String = ""
    Private _PriceNear As Double = 0
    Private _DisNear As Double = 0
    Private _QtyNear As Double = 0
    Private s_NumberDownload As String = ""
    Private TienDatcoc As Double = 0
    Private _s_Quote_ID As String = ""
    ''' <summary>
    ''' Assigning Nothing to a Decimal gives it the value zero.
    ''' </summary>
    Dim phaithu As Decimal = Nothing, phaitra As Decimal = Nothing
    Private sLevelPriceSelect As String = ""
    Private iKeyTax As Integer = 1
    Private fGrid As Boolean = False
    Private fGridProduct As Boolean = False
    Private f_ShowIDPro2 As Boolean = False
    Private fGridUnit As Boolean = False
    Private fgrdStore As Boolean = False
    ''' <summary>
    ''' The string literal becomes a Date only through implicit conversion, which requires Option
    ''' Strict Off.
    ''' </summary>
    Private dtValueOLD As Date = "1900-1-1"
    Private fTextChange As Boolean = False
    Private iLock As Integer = 1
    Private sIDOld As String = ""
    Private sNumberIDOld As String = ""
    Private fcboOjectID As Boolean = False
#End Region

    ''' <summary>
    ''' InitializeComponent creates the designer's controls, so it must run before any code touches
    ''' them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
