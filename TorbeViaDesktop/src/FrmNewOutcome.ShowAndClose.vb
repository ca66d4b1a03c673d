' Backs a modal form for entering an outgoing payment. It holds four business-layer objects whose
' error events all surface as critical message boxes. ShowForm stores the object and import IDs,
' fills the ID box, then blocks on the dialog and returns sSelect. On close, memory cleanup runs,
' and compareObjectEdit reports whether an outcome record holds changes.
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.Ulti

Partial Public Class FrmNewOutcome
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each business object raises _errorRaise on failure, and all four are routed to the single
    ''' handler below.
    ''' </summary>
    Private WithEvents b As New BOutcome
    Private WithEvents bIn As New BIncome
    Private WithEvents bPL As New BPublic
    Private WithEvents bImp As New BImports
    ''' <summary>
    ''' The Handles clause wires one handler to every business object, so any of them reports errors
    ''' the same way, as a critical message box.
    ''' </summary>
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise, bIn._errorRaise, bPL._errorRaise, bImp._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub
    Private isEditPay As Boolean = False
    Private isCashFromImport As Boolean = False
    Private sIDOld As String = ""
    Private sNumberIDOld As String = ""
    Private sSelect As String = ""
    Private s_NumberIDDebt As String = ""
    Private s_Import_ID As String = ""
    Private fEdit As Boolean = False
    Private fChivuot As Boolean = False
    Private f_ObjectID As String = ""
    Private m_Ex As MLS_Outcome = New MLS_Outcome
    ''' <summary>
    ''' Keeps ID as the object ID, though ShowForm later overwrites f_ObjectID with its own
    ''' argument.
    ''' </summary>
    Public Sub New(ByVal ID As String)

        InitializeComponent()
        f_ObjectID = ID
    End Sub
    ''' <summary>
    ''' Fields and the ID box are set before ShowDialog, so they are in place while the dialog runs.
    ''' </summary>
    Public Function ShowForm(ByVal ID As String, ByVal ImportID As String, ByVal ObjectID As String) As String
        f_ObjectID = ObjectID
        s_Import_ID = ImportID
        txtSID.Text = ID

        ' ShowDialog blocks until the form closes, so the returned sSelect is its value at close,
        ' or "" if nothing set it.
        Me.ShowDialog()

        Return sSelect
    End Function
    Private Sub FrmNewOutcome_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing


    End Sub
    Private Sub Frm_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub

    Private pay As Boolean = False
    Private dtCreate As Date = DateTime.Now
    Private conlai As Decimal = 0
    Private Choose As Integer = 0
    Private nType As Integer = 0
    Private IsAuto As Boolean = True
    Private _Phaithu As Decimal = 0
    Private _Phaitra As Decimal = 0
    Private FormatPrice As String = "#,##0.##"
    Private FormatTotal As String = "#,##0"
    Private FormatTotalRow As String = "#,##0"
    Private f_SecA As Boolean = False
    Private f_SecE As Boolean = False
    Private _IsDuyet As Boolean = False
    Private isChangeBank As Boolean = False
    Private fChange As Boolean = True
    Private f As Boolean = False
    Private fGridDiscount As Boolean = False
    Private f_CellUpdate As Boolean = True
    Private fGridPayment As Boolean = False
    Private dtValueOLD As Date = CDate("1900-1-1")
    Private fff As Boolean = True
    Private ff As Boolean = True
    ''' <summary>
    ''' The parameter m_Ex hides the field of the same name, so only the two arguments are compared.
    ''' The first differing field returns True, and False means no change.
    ''' </summary>
    Private Overloads Function compareObjectEdit(ByVal m_Ex As MLS_Outcome, ByVal m2 As MLS_Outcome) As Boolean
        ' With a second record, twelve fields are compared, including s_Bank_ID but not
        ' m_BankMoney.
        If Not m2 Is Nothing Then
            If m_Ex.i_PaymentDebt <> m2.i_PaymentDebt Then Return True
            If m_Ex.m_Discount <> m2.m_Discount Then Return True
            If m_Ex.m_OldPrepay <> m2.m_OldPrepay Then Return True
            If m_Ex.m_OldPrepayNext <> m2.m_OldPrepayNext Then Return True
            If m_Ex.m_Total <> m2.m_Total Then Return True
            If m_Ex.s_Bank_ID <> m2.s_Bank_ID Then Return True
            If m_Ex.s_ConfirmConsignID <> m2.s_ConfirmConsignID Then Return True
            If m_Ex.s_IDDebt <> m2.s_IDDebt Then Return True
            If m_Ex.s_Import_ID <> m2.s_Import_ID Then Return True
            If m_Ex.s_Import_IDchar <> m2.s_Import_IDchar Then Return True
            If m_Ex.s_Note <> m2.s_Note Then Return True
            If m_Ex.s_Payer <> m2.s_Payer Then Return True
        Else
            If m_Ex.i_PaymentDebt <> 0 Then Return True
            If m_Ex.m_BankMoney <> 0 Then Return True
            If m_Ex.m_Discount <> 0 Then Return True
            If m_Ex.m_OldPrepay <> 0 Then Return True
            If m_Ex.m_OldPrepayNext <> 0 Then Return True
            If m_Ex.m_Total <> 0 Then Return True
            If m_Ex.s_ConfirmConsignID <> "" Then Return True
            If m_Ex.s_IDDebt <> "" Then Return True
            If m_Ex.s_Import_ID <> "" Then Return True
            If m_Ex.s_Import_IDchar <> "" Then Return True
            If m_Ex.s_Note <> "" Then Return True
            If m_Ex.s_Payer <> "" Then Return True
        End If
        Return False
    End Function
End Class
