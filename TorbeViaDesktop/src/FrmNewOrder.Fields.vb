' Holds the per-instance state of the order form: business-layer objects declared WithEvents, a
' large set of flags, cached values and display formats, and serial-port settings. The _errorRaise
' events of nine of these objects all go to one handler, which shows the message in a critical
' message box. The constructor only builds the designer controls, and the fields start with their
' declared defaults.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.Ulti
Imports TorbeVia.Barcode

Partial Public Class FrmNewOrder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets the Handles clause below subscribe to these objects' events; each object is
    ''' created together with the form instance.
    ''' </summary>
    Dim WithEvents clsPro As New BProduct
    Dim WithEvents b As New BOrder
    Dim WithEvents bCard As New B_Thethanhvien()
    Dim WithEvents clsIncome As New BIncome
    Dim WithEvents clsOb As New BObject
    Dim WithEvents clspl As New BPriceLevel
    Dim WithEvents clsp As New BPublic
    Dim WithEvents bPur As New BPurchaseOrder()
    Dim WithEvents bImport As New BImports
    Dim WithEvents bVAt As New B_VAT
    Dim _ID As String = ""
    Dim _FromHQ_ID As String = ""
    Dim _QuoteID As String = ""
    Dim _PurchaseID As String = ""
    Dim f_CellUpdate As Boolean = True
    Dim m_OldDebtLimit As Double = 0
    Dim isCopy As Boolean = False
    Dim AllowZero As Boolean = True
    Dim iLockHH As Integer = 0
    Dim iLockDis As Integer = 1
    Dim sIDOld As String = ""
    Dim sNumberIDOld As String = ""
    Dim f_KeyDiscount As Boolean = False
    Dim f_DiscountProduct As Double = 0
    Dim f_keytxtAddress As Boolean = False
    Dim isCopyfromPurchase As Boolean = False
    Dim s_PurchaseIDold As String = ""
    Dim s_Quote_IDold As String = ""
    Dim Counter_ID As String = ""
    ''' <summary>
    ''' Prices keep up to two decimals, so 1234.5 shows as 1,234.5, while totals round to whole
    ''' numbers, so 1234.5 shows as 1,235.
    ''' </summary>
    Dim FormatPrice As String = "#,##0.##"
    Dim FormatTotal As String = "#,##0"
    Dim FormatTotalRow As String = "#,##0"
    Dim s_ID As String = ""
    Dim sSelect As String = ""
    Dim fEdit As Boolean = False
    Dim f_select As Boolean = False
    Dim fFucus As Boolean = False
    Dim fLostFocus As Boolean = False
    Dim fPageLoad As Boolean = False
    Dim f_SecA As Boolean = False
    Dim f_SecE As Boolean = False
    Dim f_EditPrice As Boolean = False
    Dim f_EditDiscount As Boolean = False
    Dim f_xuatam As Boolean = False
    Dim f_IsCash As Boolean = False
    Dim f_IsTrans As Boolean = False
    Dim f_EditNumber As Boolean = False
    Dim PhanQuyenGiaban As Boolean = False
    ''' <summary>
    ''' The string literal is converted to a Date when the form is created, so 1900-1-1 is the value
    ''' until another date is stored.
    ''' </summary>
    Dim dtOLDDate As Date = "1900-1-1"
    Dim phaithu As Decimal = 0, phaitra As Decimal = 0, m_thanhtoangannhat As Decimal = 0
    Dim bExistsPriceLevel As Boolean = False
    Dim _IsImportMulti As Boolean = False
    Dim AddProFromListPro As Boolean = False
    Dim fcboObjectID As Boolean = True
    Dim fcboObjet As Boolean = True
    Dim sObjectID As String = ""
    Dim sLevelPriceSelect As String = ""
    Dim iKeyTax As Integer = 1
    Dim fcboEmployee As Boolean = False
    Dim fGridService As Boolean = False
    Dim sKeyCut As String = ""
    Dim sKeyInsert As String = ""
    Dim fGrid As Boolean = True
    Dim sColFirst As String = "f_Quantity"
    Dim _dtNear As String = ""
    Dim _PriceNear As Double = 0
    Dim _DisNear As Double = 0
    Dim _DisNear2 As Double = 0
    Dim _QtyNear As Double = 0
    Dim fGridProduct As Boolean = True
    Dim f_ShowIDPro2 As Boolean = False
    Dim fGridUnit As Boolean = False
    Dim fGridDetailPayment As Boolean = False
    Dim ff As Boolean = True
    Dim nKeyPress As Integer = -1
    Dim dtValueOLD As Date = "1900-1-1"
    Private fGridProduct_Val, fGridDiscountProduct_Val As Boolean
    Dim bVAT_TL As Boolean

    ''' <summary>
    ''' Serial defaults are port "1", 9600 baud, 8 data bits and 1 stop bit, with the port kept as a
    ''' string.
    ''' </summary>
    Dim sComPort As String = "1"
    Dim iBaudRate As Integer = 9600
    Dim iDataBits As Integer = 8
    Dim iStopBits As Integer = 1

    ''' <summary>
    ''' Shows the raised message text in a modal critical message box and does nothing else.
    ''' </summary>
    Private Sub b__errorRaise(ByVal messege As String) Handles clsPro._errorRaise, b._errorRaise, bCard._errorRaise, clsIncome._errorRaise, clsOb._errorRaise, clspl._errorRaise, clsp._errorRaise, bImport._errorRaise, bVAt._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub

    ''' <summary>
    ''' VB runs the field initializers above after the base constructor and before this body, so
    ''' every field already holds its default here.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
