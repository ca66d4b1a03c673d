' A modal dialog for entering the discount levels of a product detail, each keyed by a minimum
' revenue, into a list that it shares with the caller. The constructor receives the list, and the
' ShowDialog overload that is called selects the mode. Passing an existing level opens edit mode:
' Save checks the input, writes the boxes back into that same object and closes the form. In add
' mode, each Save appends a new level to the list and clears the boxes, so several levels can be
' entered before closing. The minimum revenue must be non-zero and must not repeat within the
' list.
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinExplorerBar
Imports System.Windows.Forms
Imports Infragistics.Excel
Public Class FrmDiscount_Product_LevelSub

    ''' <summary>
    ''' List passed to the constructor. Save reads it for duplicate checks and, in add mode, appends
    ''' to it, so the caller's list receives new levels directly. The parameterless constructor
    ''' leaves it Nothing.
    ''' </summary>
    Private arrDisLevel As IList(Of MPR_Discount_ProductDetail_Level)    ' Nguon hien thi
    ''' <summary>
    ''' Set only by ShowDialog(level) when the level is not Nothing. It makes Save update that level
    ''' in place instead of appending a new one.
    ''' </summary>
    Private fEdit As Boolean = False
    ''' <summary>
    ''' Level being edited. ShowDialog(level) returns this same reference after Save has changed its
    ''' fields, or Nothing if Nothing was passed in.
    ''' </summary>
    Private dislevel As MPR_Discount_ProductDetail_Level
    ''' <summary>
    ''' Stored and returned unchanged by ShowDialog(ID). Nothing else here writes it.
    ''' </summary>
    Private IDD As String
    ''' <summary>
    ''' Becomes True after the first successful add and is reported through ShowDialog(ByRef ss).
    ''' </summary>
    Private sSelect As Boolean = False
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ModMain.ClearMemoryUses()
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub
    Public Sub New(ByVal m_arrDislevel As IList(Of MPR_Discount_ProductDetail_Level))
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        arrDisLevel = m_arrDislevel
    End Sub

    ''' <summary>
    ''' Fills the boxes using the module-wide currency and number formats, and relabels Save as an
    ''' update. It blocks until the form closes, then returns the edited level.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal dlevel As MPR_Discount_ProductDetail_Level) As MPR_Discount_ProductDetail_Level
        dislevel = dlevel
        If Not dlevel Is Nothing Then fEdit = True
        If fEdit Then
            txtRevenue.Text = Format(dlevel.m_MinRevenue, ModMain.m_strFormatCur)
            txtPercent.Text = Format(dlevel.f_Percentage, ModMain.m_strFormatNum)
            txtDiscount.Text = Format(dlevel.m_Discount, ModMain.m_strFormatCur)
            txtPromotionalQuantity.Text = Format(dlevel.f_PromotionalQuantity, ModMain.m_strFormatNum)
            txtNote.Text = dlevel.s_Note
            btnSave.Text = ModMain.TextMultiLang(ModMain.m_Lang, "Cập nhật", 1498)
        End If
        MyBase.ShowDialog()
        Return dislevel
    End Function
    Public Overloads Function ShowDialog(ByVal ID As String) As String
        IDD = ID
        MyBase.ShowDialog()
        Return IDD
    End Function

    ''' <summary>
    ''' Add-mode entry point. After the form closes, ss tells the caller whether at least one level
    ''' was appended. The return value is always an empty string.
    ''' </summary>
    Public Overloads Function ShowDialog(ByRef ss As Boolean) As String
        MyBase.ShowDialog()
        ss = sSelect
        Return ""
    End Function

    '#######################################################################################################
    'Các sự kiện Load dữ liệu ban đầu và phím tắt để thoát 
    '#######################################################################################################
    Private Sub FrmDiscount_Product_LevelSub_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        ' Ctrl+L opens the language editor for this form, and F2 acts as a Save click.
        If e.Control Then
            If e.KeyCode = Windows.Forms.Keys.L Then Call FormatLang()
        End If
        If e.KeyCode = Windows.Forms.Keys.F2 Then btnSave.PerformClick()
    End Sub
    Private Sub FrmDiscount_Product_LevelSub_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.BackColor = ModMain.m_sysColor
        Me.Text = ModMain.Formtitle
        Me.Icon = My.Resources.TorbeVia_logo
        ' Language 1 keeps the designer text, and any other language reloads the captions.
        If ModMain.m_Lang <> 1 Then Call LoadLang()
    End Sub
    '#######################################################################################################

    '#######################################################################################################
    Private Sub ClearInfo()
        ' Resets the boxes after an add so the next level can be typed straight away, starting
        ' again at the revenue box.
        txtRevenue.Text = 0
        txtPercent.Text = 0
        txtDiscount.Text = 0
        txtPromotionalQuantity.Text = 0
        txtNote.Text = ""
        txtRevenue.Focus()
    End Sub
    '#######################################################################################################
    'Nạp ngôn ngữ
    Private Sub LoadLang()
        ModMain.clsLang.FormatLang(ModMain.m_Lang, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub
    ' Thay đổi ngôn ngữ dùng Ctrl + L
    Private Sub FormatLang()
        Dim frmLang As New FrmFormatLangForm(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
        frmLang.Show()
    End Sub

    '#######################################################################################################
    'Kiểm tra nhập liệu
    Private Function CheckOK() As Boolean
        ' Only the minimum revenue is required. An empty or zero value blocks Save.
        If txtRevenue.Text = "" OrElse CDec(txtRevenue.Text) = 0 Then
            ModMain.ShowMsgMultiLang("Nhập doanh số min!", 955)
            txtRevenue.Focus()
            Return False
        Else
            Return True
        End If
    End Function
    '#######################################################################################################
    '#######################################################################################################
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click


        If Not CheckOK() Then Exit Sub

        If fEdit Then

            For Each dislevels As MPR_Discount_ProductDetail_Level In arrDisLevel
                ' In edit mode the duplicate check skips the level being edited by matching
                ' i_Ordinal. Example: with levels ordinal 1 at 1,000 and ordinal 2 at 5,000,
                ' changing ordinal 1 to 5,000 is rejected, while keeping it at 1,000 is accepted.
                If dislevels.m_MinRevenue = CDec(ModMain.IsNull(txtRevenue.Text, 0)) And Not dislevels.i_Ordinal = dislevel.i_Ordinal Then
                    ModMain.ShowMsgMultiLang("Doanh số Min đã tồn tại !", 960)
                    txtRevenue.Focus()
                    Exit Sub
                End If
            Next dislevels
            ' Writes into the caller's object itself. Closing the form then lets ShowDialog return
            ' it.
            dislevel.m_MinRevenue = CDec(txtRevenue.Text)
            dislevel.f_Percentage = CDbl(txtPercent.Text)
            dislevel.m_Discount = txtDiscount.Text
            dislevel.f_PromotionalQuantity = txtPromotionalQuantity.Text
            dislevel.s_Note = txtNote.Text
            ModMain.ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
            Me.Close()

        Else

            ' In add mode the new level is not in the list yet, so any existing level with the
            ' same minimum revenue is a duplicate.
            For Each dislevels As MPR_Discount_ProductDetail_Level In arrDisLevel
                If dislevels.m_MinRevenue = CDec(ModMain.IsNull(txtRevenue.Text, 0)) Then
                    ModMain.ShowMsgMultiLang("Doanh số Min đã tồn tại!", 960)
                    txtRevenue.Focus()
                    Exit Sub
                End If
            Next dislevels
            ' The new level is appended to the shared list, and the form stays open for further
            ' entries.
            Dim dd As New MPR_Discount_ProductDetail_Level

            dd.m_MinRevenue = txtRevenue.Text
            dd.f_Percentage = CDbl(txtPercent.Text)
            dd.m_Discount = txtDiscount.Text
            dd.f_PromotionalQuantity = CDec(txtPromotionalQuantity.Text)
            dd.s_Note = txtNote.Text
            arrDisLevel.Add(dd)
            sSelect = True
            ClearInfo()
            ModMain.ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)

        End If

    End Sub
    '#######################################################################################################

    '#######################################################################################################
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
    '#######################################################################################################
    Private Sub txtRevenue_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRevenue.KeyDown
        ' Pressing Enter moves through the boxes in order: revenue, percentage, discount,
        ' promotional quantity, note.
        If e.KeyCode = Keys.Enter Then txtPercent.Focus()
    End Sub
    Private Sub txtPercent_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPercent.KeyDown
        If e.KeyCode = Keys.Enter Then txtDiscount.Focus()
    End Sub
    Private Sub txtDiscount_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDiscount.KeyDown
        If e.KeyCode = Keys.Enter Then txtPromotionalQuantity.Focus()
    End Sub
    Private Sub txtPromotionalQuantity_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPromotionalQuantity.KeyDown
        If e.KeyCode = Keys.Enter Then txtNote.Focus()
    End Sub

    '#######################################################################################################
    Private Sub txtRevenue_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRevenue.KeyPress
        ' The shared filter sets keyAscii to 0 to reject a character, and Handled then stops it
        ' reaching the box.
        Dim keyAscii As Short = Asc(e.KeyChar)
        ModMain.clsu.UltraTextBox_KeyPress(keyAscii, txtRevenue)
        If keyAscii = 0 Then e.Handled = True
    End Sub
    Private Sub txtRevenue_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRevenue.Leave
        ' An emptied box is reset to 0 on leaving, so later numeric conversions see a number.
        If txtRevenue.Text = "" Then txtRevenue.Text = 0
    End Sub
    Private Sub txtRevenue_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRevenue.ValueChanged
    End Sub
    '#######################################################################################################
    Private Sub txtPercent_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPercent.KeyPress
        ' Any key other than Enter in the percentage box zeroes the discount amount, and the
        ' discount box does the reverse. This keeps at most one of the two discount forms
        ' non-zero. It runs before the filter, so even a rejected key clears the other box.
        If e.KeyChar <> ControlChars.Cr Then txtDiscount.Text = 0
        Dim keyAscii As Short = Asc(e.KeyChar)
        ModMain.clsu.UltraTextBox_KeyPress(keyAscii, txtPercent)
        If keyAscii = 0 Then e.Handled = True
    End Sub
    Private Sub txtPercent_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPercent.Leave
        If txtPercent.Text = "" Then txtPercent.Text = 0

    End Sub
    Private Sub txtPercent_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPercent.ValueChanged
        ' Reformats the percentage with the number format as it changes.
        ModMain.clsu.UltraTextBox_Change(ModMain.m_strFormatNum, txtPercent)
    End Sub
    '#######################################################################################################
    Private Sub txtDiscount_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDiscount.KeyPress
        If e.KeyChar <> ControlChars.Cr Then txtPercent.Text = 0
        Dim keyAscii As Short = Asc(e.KeyChar)
        ModMain.clsu.UltraTextBox_KeyPress(keyAscii, txtDiscount)
        If keyAscii = 0 Then e.Handled = True
    End Sub
    Private Sub txtDiscount_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDiscount.Leave
        If txtDiscount.Text = "" Then txtDiscount.Text = 0
        ' Reformats the amount with the currency format when focus leaves.
        ModMain.clsu.UltraTextBox_LostFocus(ModMain.m_strFormatCur, txtDiscount)

    End Sub
    Private Sub txtDiscount_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDiscount.ValueChanged
        ' Reformats the discount amount with the currency format as it changes.
        ModMain.clsu.UltraTextBox_Change(ModMain.m_strFormatCur, txtDiscount)
    End Sub

    Private Sub txtPromotionalQuantity_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPromotionalQuantity.KeyPress
        Dim keyAscii As Short = Asc(e.KeyChar)
        ' Enter skips the filter here, leaving KeyDown to move focus to the note box.
        If keyAscii <> 13 Then
            ModMain.clsu.UltraTextBox_KeyPress(keyAscii, txtPromotionalQuantity)
            If keyAscii = 0 Then e.Handled = True
        End If
    End Sub
    Private Sub txtPromotionalQuantity_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPromotionalQuantity.Leave
        ' Unlike the other numeric boxes, an empty value is not reset to 0 here. The box is only
        ' reformatted with the number format.
        ModMain.clsu.UltraTextBox_LostFocus(ModMain.m_strFormatNum, txtPromotionalQuantity)
    End Sub
End Class
