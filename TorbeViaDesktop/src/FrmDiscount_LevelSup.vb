' A modal dialog that adds or edits discount tiers, each tier keyed by a minimum revenue, in a
' list that the caller shares through the constructor. ShowDialog(Nothing) opens it in add mode:
' each valid save appends a new MPR_DiscountDetail to that list and clears the fields so another
' tier can be entered. ShowDialog(item) opens it in edit mode: the fields are filled from the
' item, and a save writes the values back into that same object and closes the dialog. The
' percentage and the fixed amount exclude each other. Typing in one box zeroes the other, and
' CheckOK rejects a tier where both are zero or both are set. A save is also refused if another
' entry in the list already has the same minimum revenue.
Imports TorbeVia.Model
Imports TorbeVia.BLL

Public Class FrmDiscount_LevelSup

    ''' <summary>
    ''' The caller's list, used to check for duplicates and, in add mode, to receive new tiers. Only
    ''' the list constructor sets it, so that constructor must be used before any save.
    ''' </summary>
    Dim arrDisLevel As IList(Of MPR_DiscountDetail)
    Dim fEdit As Boolean

    ''' <summary>
    ''' The tier being edited, or Nothing in add mode. Edits are written into this object in place.
    ''' </summary>
    Dim dislevel As MPR_DiscountDetail

    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call ClearMemoryUses()
    End Sub

    Public Sub New()
        fEdit = False
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Public Sub New(ByVal m_arrDislevel As IList(Of MPR_DiscountDetail))
        fEdit = False
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        arrDisLevel = m_arrDislevel
    End Sub

    ''' <summary>
    ''' Edit mode is chosen only when dlevel is not Nothing. The same reference is returned after
    ''' the modal loop ends, so add mode returns Nothing and its results are found only in
    ''' arrDisLevel.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal dlevel As MPR_DiscountDetail) As MPR_DiscountDetail

        dislevel = dlevel

        If Not (dlevel Is Nothing) Then
            fEdit = True
        End If
        If (fEdit = True) Then
            txtRevenue.Text = Format(dlevel.m_MinRevenue, ModMain.m_strFormatCur)
            txtPercent.Text = Format(dlevel.f_Percentage, ModMain.m_strFormatNum)
            txtDiscount.Text = Format(dlevel.m_Discount, ModMain.m_strFormatCur)
            txtNote.Text = dlevel.s_Note
            btnSave.Text = "Cập nhật"
        End If

        Me.ShowDialog()
        Return dislevel

    End Function

    Private Sub FrmDiscount_LevelSup_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
        If e.KeyCode = Keys.F2 Then
            btnSave.PerformClick()
        End If
        ' The comparison binds before And, so this is Ctrl+L, which opens the language-formatting
        ' form for this dialog.
        If e.Control And e.KeyCode = Keys.L Then
            FormatLang()
        End If
    End Sub

    ''' <summary>
    ''' After an add, the fields are reset to zero and focus returns to the revenue box, so the
    ''' dialog stays open for the next tier.
    ''' </summary>
    Private Sub ClearInfo()
        txtRevenue.Text = 0
        txtPercent.Text = 0
        txtDiscount.Text = 0
        txtNote.Text = ""
        txtRevenue.Focus()
    End Sub

    Private Sub LoadLang()
        Call clsLang.FormatLang(m_Lang, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub

    Private Sub FormatLang()
        Dim frnLang As New FrmFormatLangForm(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
        frnLang.Show()
    End Sub

    ''' <summary>
    ''' Worked cases: revenue 0 is rejected; percent 0 with amount 0 is rejected; percent 5 with
    ''' amount 1000 is rejected; percent 5 with amount 0 passes; percent 150 is rejected by the
    ''' upper bound.
    ''' </summary>
    Private Function CheckOK() As Boolean
        If CDec(txtRevenue.Text) = 0 Then
            ModMain.ShowMsgMultiLang("Nhập doanh số Min!", 955)
            txtRevenue.Focus()
            Return False
        End If

        If CDbl(txtPercent.Text) = 0 Then
            If CDec(txtDiscount.Text) = 0 Then
                ShowMsgMultiLang("Nhập % hoa hồng hoặc tiền hoa hồng!", 956)
                txtPercent.Focus()
                Return False
            End If
        Else
            If CDec(txtDiscount.Text) <> 0 Then
                ShowMsgMultiLang("Chọn một trong hai hình thức hoa hồng: % hoa hồng hoặc tiền hoa hồng!", 957)
                txtPercent.Focus()
                Return False
            End If
        End If

        If CDbl(txtPercent.Text) > 100 Then
            ShowMsgMultiLang("Phần trăm hoa hồng không hợp lệ!", 959)
            txtPercent.Focus()
            Return False
        End If

        Return True
    End Function

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If CheckOK() = False Then
            Exit Sub
        End If

        If fEdit = True Then
            ' The list is scanned for the typed minimum revenue, skipping the entry whose
            ' i_Ordinal matches the item being edited, so saving a tier with its own unchanged
            ' revenue is allowed.
            For Each dlevel As MPR_DiscountDetail In arrDisLevel
                If (dlevel.m_MinRevenue = CDec(IsNull(txtRevenue.Text, 0))) And (dlevel.i_Ordinal <> dislevel.i_Ordinal) Then
                    ShowMsgMultiLang("Doanh số Min đã tồn tại!", 960)
                    txtRevenue.Focus()
                    Return
                End If
            Next
            dislevel.m_MinRevenue = CDec(txtRevenue.Text)
            dislevel.f_Percentage = CDbl(txtPercent.Text)
            dislevel.m_Discount = CDec(txtDiscount.Text)
            dislevel.s_Note = txtNote.Text
            Me.Close()
        Else
            ' In add mode no entry is skipped, so any existing tier with the same minimum revenue
            ' blocks the add.
            For Each dlevel As MPR_DiscountDetail In arrDisLevel
                If dlevel.m_MinRevenue = CDec(IsNull(txtRevenue.Text, 0)) Then
                    ShowMsgMultiLang("Doanh số Min đã tồn tại!", 960)
                    txtRevenue.Focus()
                    Return
                End If
            Next
            Dim DiscountLevel As New MPR_DiscountDetail

            DiscountLevel.m_MinRevenue = CDec(txtRevenue.Text)
            DiscountLevel.f_Percentage = CDbl(txtPercent.Text)
            DiscountLevel.m_Discount = CDec(txtDiscount.Text)
            DiscountLevel.s_Note = txtNote.Text
            arrDisLevel.Add(DiscountLevel)
            Call ClearInfo()
        End If
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub txtRevenue_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRevenue.KeyDown
        ' Key code 13 is Enter. Enter moves focus from revenue to percent, then to amount, then to
        ' note, and finally to the save button.
        If (e.KeyCode = 13) Then
            txtPercent.Focus()
        End If
    End Sub

    Private Sub txtPercent_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPercent.KeyDown
        If (e.KeyCode = 13) Then
            txtDiscount.Focus()
        End If
    End Sub

    Private Sub txtDiscount_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDiscount.KeyDown
        If (e.KeyCode = 13) Then
            txtNote.Focus()
        End If
    End Sub


    '#Revenue
    Private Sub txtRevenue_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRevenue.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        ' The keystroke is suppressed when the helper leaves KeyAscii at 0.
        clsu.UltraTextBox_KeyPress(KeyAscii, CType(txtRevenue, Object))
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub
    Private Sub txtRevenue_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRevenue.Leave
        ' A blank box is turned into 0 so that the later CDec calls in CheckOK and the save
        ' receive a number.
        If txtRevenue.Text = "" Then txtRevenue.Text = CStr(0)
        clsu.UltraTextBox_LostFocus(m_strFormatCur, CType(txtRevenue, Object))
    End Sub
    Private Sub txtRevenue_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRevenue.ValueChanged
        clsu.UltraTextBox_Change(m_strFormatCur, CType(txtRevenue, Object))
    End Sub
    '-------------

    Private Sub txtPercent_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPercent.KeyPress
        ' Any key other than Enter in the percent box zeroes the amount. For example, typing 5
        ' here after an amount of 200000 leaves the amount at 0.
        If e.KeyChar <> ControlChars.Cr Then txtDiscount.Text = CStr(0)
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        clsu.UltraTextBox_KeyPress(KeyAscii, CType(txtPercent, Object))
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub
    Private Sub txtPercent_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPercent.Leave
        ' Unlike the two currency boxes, the percent box is only defaulted to 0 on leave and is
        ' not passed through the format helper.
        If txtPercent.Text = "" Then txtPercent.Text = CStr(0)
    End Sub
    '------------------

    Private Sub txtDiscount_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDiscount.KeyPress
        ' This mirrors the percent box: typing an amount zeroes the percentage.
        If e.KeyChar <> ControlChars.Cr Then txtPercent.Text = CStr(0)
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        clsu.UltraTextBox_KeyPress(KeyAscii, CType(txtDiscount, Object))
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub
    Private Sub txtDiscount_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDiscount.Leave
        If txtDiscount.Text = "" Then txtDiscount.Text = CStr(0)
        clsu.UltraTextBox_LostFocus(m_strFormatCur, CType(txtDiscount, Object))
    End Sub
    Private Sub txtDiscount_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDiscount.ValueChanged
        clsu.UltraTextBox_Change(m_strFormatCur, CType(txtDiscount, Object))
    End Sub

    Private Sub txtNote_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNote.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            btnSave.Focus()
        End If
    End Sub

    Private Sub FrmDiscount_LevelSup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = ModMain.m_sysColor
        Me.Text = Formtitle
        Me.Icon = My.Resources.TorbeVia_logo
        ' Captions are reformatted through clsLang only when m_Lang is not 1.
        If m_Lang <> 1 Then
            Call LoadLang()
        End If
    End Sub
End Class
