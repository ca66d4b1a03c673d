' Hosts the load, close and key handling of a purchase import form, plus its shared controls,
' business objects and state flags. A caller opens it through the ShowDialog overload with an edit
' flag and an order ID, or through the constructor that takes an ID. Frm_Load restores the saved
' window layout and then runs PageLoad, which sets labels and security, creates a number and
' server date for a new order, and loads the order data. FormClosing writes layout and filter
' choices back to My.Settings, and all business-object errors go to one message box.
Imports TorbeVia.Model
Imports TorbeVia.BLL
Partial Public Class FrmNewPurchaseImport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These controls are declared WithEvents so that Handles clauses in the partial class can bind
    ''' to their events.
    ''' </summary>
    Friend WithEvents btnCopy2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnCopy1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtPrice As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents LabelCount As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelBottom As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblton As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents chkinspect As System.Windows.Forms.CheckBox
    Friend WithEvents LinkGroupObject As System.Windows.Forms.LinkLabel
    Friend WithEvents CboObjectGroup As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents chkNoFilterProduct As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents txtFind1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtFind2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lbProduct As System.Windows.Forms.Label
    Friend WithEvents txtSIDFromHQ As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Ch2 As System.Windows.Forms.CheckBox
    Friend WithEvents T_ViewImage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_AddImage As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Each business object raises its errors through an event, and b_errorRaise handles every one
    ''' of them.
    ''' </summary>
    Private WithEvents bLS As New BLS_PurchaseImport
    Private WithEvents b As New BPR_PurchaseImport
    Private WithEvents bObject As New BObject
    Private WithEvents bEmployee As New BEmployees
    Private WithEvents bProGroup As New BProductGroup
    Private WithEvents bPro As New BProduct
    Private WithEvents clsp As New BPublic
    Private Sub b_errorRaise(ByVal msg As String) Handles bLS._errorRaise, b.errorRaise, bObject._errorRaise, bEmployee._errorRaise, bProGroup._errorRaise, bPro._errorRaise, clsp._errorRaise
        ShowMsg(msg, "Thông báo")
    End Sub
    ''' <summary>
    ''' Prices show up to two decimals and totals are rounded to whole numbers, e.g. 1234.56 shows
    ''' as "1,234.56" and as "1,235" (en-US separators).
    ''' </summary>
    Dim FormatPrice As String = "#,##0.##"
    Dim FormatTotal As String = "#,##0"
    Dim FormatTotalRow As String = "#,##0"
    ''' <summary>
    ''' An empty OrderID makes PageLoad treat the form as a new order.
    ''' </summary>
    Dim OrderID As String = ""
    Dim OrderIDReturn As String = ""
    ''' <summary>
    ''' These flags are Friend so other code in the project can set them, e.g. flagEdit, which
    ''' ShowDialog assigns before the form opens.
    ''' </summary>
    Friend flagEdit As Boolean = False, flagCopy As Boolean = False, fAddProduct As Boolean = False, f_SecA As Boolean = False, f_SecE As Boolean = False, f_CellUpdate As Boolean = True, fTextChange As Boolean = False, fPageload As Boolean = False
    Dim sIDOld As String = "", sNumberIDOld As String = ""
    Dim iLock As Integer = 1
    Dim m_oldStateID As Integer = 0, s_ID As String = ""
    Dim f_SecGiamua As Boolean = False, fShowMess As Boolean = True, fSAVE As Boolean = False
    Dim s_NumberDownload As String = "", iKeyTax As Integer = 1
    Dim fGridProduct As Boolean = False  'xét trạng thái đang đổ dữ liệu vào grid, =true đang đổ dữ liệu ko đổ dữ liệu vào grid chi tiết
    Dim f_ShowIDPro2 As Boolean = False
    Dim fGrid As Boolean = False
    Dim fGridUnit As Boolean = False
    Dim dtValueOLD As Date = "1900-1-1"
    ''' <summary>
    ''' OrderIDReturn starts as the passed ID, and the method returns whatever it holds once the
    ''' modal dialog closes.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal Edit As Boolean, ByVal OrderID As String) As String
        flagEdit = Edit
        Me.OrderID = OrderID
        OrderIDReturn = OrderID
        Me.ShowDialog()
        Return OrderIDReturn
    End Function
    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' The ID is kept in s_ID and passed to SelectObject after the form finishes loading.
    ''' </summary>
    Public Sub New(ByVal ID As String)
        InitializeComponent()
        s_ID = ID
    End Sub
    ''' <summary>
    ''' Group choices are saved only while txtSID is empty; otherwise the previously saved values
    ''' stay unchanged.
    ''' </summary>
    Private Sub FrmNewPurchaseImport_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If txtSID.Text = "" Then
            If Not CboObjectGroup.Value Is Nothing Then My.Settings.cboGroupObjectPurchaseImport = CboObjectGroup.Value
            If Not cboGroup.Value Is Nothing Then My.Settings.ChooseviewGroupPurchaseImport = cboGroup.Value
        End If
        If Me.WindowState = FormWindowState.Maximized Then
            My.Settings.M_PImport = True
        Else
            My.Settings.M_PImport = False
        End If
        My.Settings.W_PImport = GroupListProduct.Width
        My.Settings.Ch2_PImport = Ch2.Checked
        My.Settings.NoUseListProductPurchaseImport = chkNoFilterProduct.Checked
        ' Without Save the changed settings would not persist to the next run.
        My.Settings.Save()
    End Sub

    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub

    Private Sub Frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Because = binds tighter than And, this tests Ctrl together with KeyCode F1.
        If e.Control And e.KeyCode = Keys.F1 Then
            OpenHelp(35)
        ElseIf e.Control And e.KeyCode = Keys.F Then
            txtFind1.Focus()
        Else
            ' This check ignores Ctrl, so both F9 and Ctrl+F9 move focus to the barcode box.
            If e.KeyCode = Keys.F9 Then
                txtBarcode.Focus()
            End If
            If e.Control Then
                If e.KeyCode = Keys.L Then
                    FormatLang()
                End If
            End If
        End If
    End Sub
    Public Sub PageLoad()
        Me.BackColor = m_sysColor
        Me.Text = Formtitle
        Me.Icon = My.Resources.TorbeVia_logo
        LabelCurEndTotal.Text = m_SysCur
        LabelCurPercent.Text = m_SysCur
        LabelCurTax.Text = m_SysCur
        LabelCurTotalDiscount.Text = m_SysCur
        LabelBottom.Text = m_strLabelStatusSingleBuy

        Security()
        SetLabelStatus()
        UltraLabel2.Text = ""
        ' A new order gets the server date and a freshly generated number, while an existing order
        ' keeps the values LoadInfo fills in.
        If OrderID = "" Then
            dtpCreateDate.Value = ngayserver()
            getNumberID()
        End If
        ' When s_NumberDownload holds a value, the percent reset and LoadInfo are skipped.
        If s_NumberDownload = "" Then
            txtPercent.Text = Format(0, m_strFormatNum)
            txtMPercent.Text = Format(0, FormatTotal)
            LoadInfo(OrderID, loadMode)
        End If
        cboObject.Select()
        ' This is called again so the status label matches the data LoadInfo just loaded.
        SetLabelStatus()

        chkNoFilterProduct.Checked = My.Settings.NoUseListProductPurchaseImport
        If m_Lang <> 1 Then LoadLang()
        ' fPageload is set last, so a failure earlier in PageLoad leaves it False.
        fPageload = True
    End Sub
    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If My.Settings.M_PImport = True Then
            Me.WindowState = FormWindowState.Maximized
        End If
        ' A stored width of 100 or less, such as an unset 0, is ignored and the designer width
        ' stays.
        If My.Settings.W_PImport > 100 Then
            GroupListProduct.Width = My.Settings.W_PImport
        End If
        AddHandler cboGroup.KeyUp, AddressOf Ultracombo_KeyUp
        AddHandler cboGroup.AfterCloseUp, AddressOf Ultracombo_AfterCloseUp

        Ch2.Checked = My.Settings.Ch2_PImport
        ChangeLayOutFilter()
        ' The guard keeps PageLoad from running twice when a caller already ran it before showing
        ' the form.
        If fPageload = False Then PageLoad()
        If s_ID <> "" Then SelectObject(s_ID)
    End Sub

End Class
