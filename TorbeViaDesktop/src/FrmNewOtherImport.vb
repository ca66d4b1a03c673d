Imports TorbeVia.BLL
Imports TorbeVia.Ulti
Imports TorbeVia.Model
Partial Public Class FrmNewOtherImport

#Region "Khai báo biến"

    ''' <summary>
    ''' These business objects are created per form instance, before InitializeComponent runs;
    ''' WithEvents lets Handles clauses bind to their events.
    ''' </summary>
    Private WithEvents cls As New BOtherImport
    Private WithEvents b As New BImports
    Private WithEvents bObject As New BObject
    Private WithEvents pi As New BPaymentImport
    Private WithEvents bPro As New BProduct
    Private WithEvents clsp As New BPublic
    Dim s_NumberDownload As String = ""
    ''' <summary>
    ''' The string is converted to DateTime implicitly, which compiles only with Option Strict Off.
    ''' </summary>
    Dim dtOLDDate As DateTime = "1900-1-1"
    Dim sSelect As String = ""
    Dim fEdit As Boolean = False
    Dim sCheckID As String = ""
    Dim f_SecA As Boolean = False 'Sua
    Dim f_SecE As Boolean = False 'Xóa
    Dim f_SecGiamua As Boolean = False 'Nhập đơn Giá MUa
    Dim fShowMess As Boolean = True
    Dim dsHQ As DataSet 'gan het cot du lieu ve thanh khoan
    Dim f_CellUpdate As Boolean = True 'True :là update False là hông
    Dim fGridProduct As Boolean = False 'Biến xử lý 
    Dim f_ShowIDPro2 As Boolean = False
    Dim fGrid As Boolean = False
    Dim fGridUnit As Boolean = False
    Dim fTextChange As Boolean = False

    Dim sIDOld As String = ""
    Dim sNumberIDOld As String = ""
    Dim dtValueOLD As DateTime = "1900-1-1" 'kiem tra gia tri Ngay
    Dim fgridStore As Boolean = False

#End Region

    ''' <summary>
    ''' InitializeComponent must run before any control field is used; until then they are Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
