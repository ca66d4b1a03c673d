' Builds and runs the new-quote dialog. One handler catches the error events of all seven business
' objects and shows each message. Keyboard shortcuts lead to print, save, edit and close, and the
' Save result decides whether the form is cleared or closed. On load, the form restores its layout
' from My.Settings, runs PageLoad when fPageLoad is False, and wires search handlers onto the
' group combo. LoadInfo_V2 first fills the lookup lists, then fills the fields for the chosen load
' mode, and clears the number, status, dates and audit fields when copying.
Imports Infragistics.Win.UltraWinToolbars
Imports System
Imports TorbeVia.BLL
Imports Infragistics.Win.UltraWinEditors
Imports TorbeVia.Util
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.BarcodeUI
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinTabControl
Partial Public Class FrmNewQuote
    Inherits System.Windows.Forms.Form

    Private WithEvents b As New BLS_Quote
    Private WithEvents bo As New BOrder
    Private WithEvents bObject As New BObject
    Private WithEvents bEmployee As New BEmployees
    Private WithEvents bProGroup As New BProductGroup
    Private WithEvents bPro As New BProduct
    Private WithEvents clsp As New BPublic
    ''' <summary>
    ''' Every business object's _errorRaise event comes here, so each error text is shown with the
    ''' same caption m_MsgCaption.
    ''' </summary>
    Private Sub b_errorRaise(ByVal msg As String) Handles b._errorRaise, bo._errorRaise, bObject._errorRaise, bEmployee._errorRaise, bProGroup._errorRaise, bPro._errorRaise, clsp._errorRaise
        ShowMsg(msg, m_MsgCaption)
    End Sub
    ''' <summary>
    ''' LoadInfo_V2 hands this price format to LoadFormatCurr with the "Sale" key, along with
    ''' FormatTotalRow and FormatTotal.
    ''' </summary>
    Private FormatPrice As String = "#,##0.##"
    Private FormatTotal As String = "#,##0"
    Private FormatTotalRow As String = "#,##0"
    Private strEvent As String = ""
    Private fAddProduct As Boolean = False
    Private f_CellUpdate As Boolean = True
    Private bp As New BPriceLevel
    ''' <summary>
    ''' When both sIDOld and sNumberIDOld are empty, Ctrl+P shows a message and prints nothing.
    ''' </summary>
    Private sIDOld As String = ""
    Private sNumberIDOld As String = ""
    ''' <summary>
    ''' flagEdit picks what F2 does: False saves, calls ClearInfo(0) and leaves the form open; True
    ''' saves, calls ClearInfo(1) and closes.
    ''' </summary>
    Private flagEdit As Boolean = False
    ''' <summary>
    ''' The ShowDialog overload returns this value to the caller after the modal dialog closes.
    ''' </summary>
    Protected keySelect As String = ""
    Friend flagCopy As Boolean = False
    Private clspl As New BPriceLevel
    Private s_ID As String = ""
    Private OrderID As String = ""
    Private iKeyTax As Integer = 1
    Private phaithu As Decimal = 0
    Private phaitra As Decimal = 0

    Private fChangeObject As Boolean = False

#Region "Form"
    Public Sub New()
        MyBase.New()
        'Initializes components.
        InitializeComponent()
    End Sub
    Public Sub New(ByVal ID As String)
        MyBase.New()
        'Initializes components.
        InitializeComponent()
        s_ID = ID
    End Sub

    ''' <summary>
    ''' Sets the edit flag and order key, shows the form modally, then returns keySelect; it stays
    ''' equal to the OrderID passed in unless code changes it while the dialog is open.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal Edit As Boolean, ByVal OrderID As String) As String
        'Hàm được gọi từ form khác

        flagEdit = Edit
        Me.OrderID = OrderID
        keySelect = OrderID
        ShowDialog()
        Return keySelect

    End Function
    Private Sub FrmKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control = True AndAlso e.KeyCode = Keys.F1 Then
            OpenHelp(28)

        ElseIf e.Control = True AndAlso e.KeyCode = Keys.F Then
            'tìm kiếm hàng hóa trên lưới kết quả tìm
            txtFind1.Focus()

        Else
            If e.Control And e.KeyCode = Keys.P Then
                'in phiếu
                If sNumberIDOld = "" And sIDOld = "" Then

                    ShowMsgMultiLang("Không có thông tin !", 327)
                    Exit Sub
                End If
                ShowDialogPrint()
            End If
            If e.Control And e.KeyCode = Keys.L Then
                'định dạng ngôn ngữ hiển thị
                FormatLang()
            End If
            ' F4 acts only while btnSaveClose is visible, and the copy-quote load mode makes it
            ' visible; a failed Save leaves the form open.
            If e.KeyCode = Keys.F4 AndAlso tbManager.Tools("btnSaveClose").SharedProps.Visible = True Then
                'Lưu và đóng form
                If Save() = True Then
                    ShowMsgInfoMultiLang("Đã lưu dữ liệu.", 10)
                    ClearInfo(1)
                    Close()
                End If
            End If
            If e.KeyCode = Keys.Escape Then
                'Đóng form
                Close()
            End If
            ' F6 enters edit mode only when btnEdit is both enabled and visible.
            If tbManager.Tools("btnEdit").SharedProps.Enabled = True And tbManager.Tools("btnEdit").SharedProps.Visible = True Then
                If e.KeyCode = Keys.F6 Then
                    'Chuột vào trang thái sửa
                    EDIT()
                End If
            End If
            If e.KeyCode = Keys.F9 Then
                txtBarcode.Focus()
            End If
            If e.KeyCode = Keys.F2 Then
                'Lưu thông tin
                If tbManager.Tools("btnSave").SharedProps.Enabled = True Then

                    ' Both branches stop at once when Save returns False, so a failed save neither
                    ' clears nor closes the form.
                    If Not flagEdit Then
                        'Lưu dl nhưng vẫn đang ở trang thái Edit
                        If Save() = False Then Exit Sub
                        ShowMsgInfoMultiLang("Đã lưu dữ liệu.", 10)
                        ClearInfo(0)
                    Else
                        'Lưu dl và đóng trang thái Edit
                        If Save() = False Then Exit Sub
                        ShowMsgInfoMultiLang("Đã lưu dữ liệu.", 10)
                        ClearInfo(1)
                        Me.Close()
                    End If
                End If
            End If
        End If

    End Sub
    Private Sub FrmNewQuote_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If My.Settings.M_Quote = True Then Me.WindowState = FormWindowState.Maximized
        ' A saved width of 100 or less is not applied, and the panel keeps its designer width.
        If My.Settings.W_Quote > 100 Then grpListProduct.Width = My.Settings.W_Quote

        ' The current Ch2 state is written back to settings before ChangeLayOutFilter runs.
        My.Settings.Ch2_Quote = Ch2.Checked
        ChangeLayOutFilter()
        If fPageLoad = False Then PageLoad()
        UltraTabControl1.Focus()
        ' A non-empty ID from the second constructor preselects that object once the page has
        ' loaded.
        If s_ID <> "" Then SelectObject(s_ID)

        AddHandler cboGroup.KeyUp, AddressOf cboGroup_FindKeyUp
        AddHandler cboGroup.AfterCloseUp, AddressOf cboGroup_ResetAfterCloseUp
    End Sub
    Private Sub cboGroup_FindKeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        'tìm code
        If cboGroup.Text <> "" Then
            TimDanhMuc(cboGroup.Text)

            ' While the user types, the list shows 5 rows: Val("5") gives 5 and CInt turns it into
            ' 5.
            cboGroup.DropDownRows = Get_MaxInt(CStr(5))
            Exit Sub
        End If

    End Sub
    Private Sub cboGroup_ResetAfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Closing the dropdown sets the row count back to 10 for normal browsing.
        cboGroup.DropDownRows = 10
    End Sub
    Private Sub TimDanhMuc(ByVal s As String)
        ' The dropdown is opened if needed, then filtered with an empty filter string.
        If Not cboGroup.IsDroppedDown Then cboGroup.ToggleDropdown()
        FilterOwnerCombo(cboGroup, "")
    End Sub
    Private Function Get_MaxInt(ByVal s As String) As Integer
        ' Val reads the leading numeric part of the text and CInt rounds it, so "5" gives 5 and
        ' text with no leading number gives 0.
        Return CInt(Val(s))
    End Function

    ''' <summary>
    ''' The lookup lists are loaded before the mode branch so the combos are filled when the loaded
    ''' values are set into them.
    ''' </summary>
    Private Sub LoadInfo_V2(ByVal OrderID As String, ByVal LoadMode As LoadModes)
        LoadFormatCurr("Sale", FormatPrice, FormatTotalRow, FormatTotal)
        LoadPaymentTerm()
        LoadCboEmployee()
        LoadObjectGroup()
        LoadProductGroup()
        LoadVATPer()
        ' LoadNew and LoadEdit both fill the form through LoadEditInfo. Each copy mode then blanks
        ' txtSID, selects the first status and sets both dates to Now.
        Select Case LoadMode
            Case LoadModes.LoadNew

                LoadEditInfo(OrderID)
            Case LoadModes.LoadEdit

                LoadEditInfo(OrderID)

            Case LoadModes.LoadCopyQuote  'copy báo giá

                ' flagEdit is cleared so that F2 on the copy saves and keeps the form open.
                flagEdit = False
                LoadEditInfo(OrderID)

                txtSID.Text = ""
                cboStatus.SelectedIndex = 0


                flagEdit = False
                dtpCreateDate.Value = Now
                dtpValidDate.Value = Now

                ' btnSaveClose is shown so F4 works on the copy. The creator, editor and their
                ' dates are blanked because they belong to the source quote.
                tbManager.Tools("btnSaveClose").SharedProps.Visible = True
                txtCreator.Text = ""
                txtEditor.Text = ""

                txtDateCreate.Text = ""
                txtDateEdit.Text = ""

            Case LoadModes.LoadCopyPurchaseOrder

                ' Copying from a purchase order uses its own loader and keeps the default button
                ' and audit-field state.
                LoadCopyPurchaseOrderInfo(OrderID)

                txtSID.Text = ""
                cboStatus.SelectedIndex = 0

                flagEdit = False
                dtpCreateDate.Value = Now
                dtpValidDate.Value = Now
            Case LoadModes.LoadCopyOrder  'copy đặt hàng

                LoadCopyOrderInfo(OrderID)

                txtSID.Text = ""
                cboStatus.SelectedIndex = 0


                flagEdit = False
                dtpCreateDate.Value = Now
                dtpValidDate.Value = Now
        End Select


    End Sub

#End Region

End Class
