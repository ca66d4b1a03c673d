' Edits one discount level (minimum revenue, percentage, discount amount, promotional quantity and
' note) for a detail ID in a modal dialog, and saves it through the BDiscount_Product object.
' Callers use ShowForm, which fills the boxes from an existing level or leaves them as designed
' for a new one, blocks on ShowDialog, then reads mInfo and _Saved after the dialog closes.
' btnSave_Click checks the input with CheckOK, copies the boxes into mInfo, and closes the form
' only when UPDATEDBItemLevel returns True. A percentage of -1 means no percentage, both when
' loading and when saving.
Imports TorbeVia.Ulti
Imports TorbeVia.BLL
Public Class FrmDiscount_Product_Level
    ''' <summary>
    ''' Declared WithEvents so b__errorRaise receives the _errorRaise event and shows it as a
    ''' critical message box.
    ''' </summary>
    Private WithEvents b As New BDiscount_Product
    ''' <summary>
    ''' For an existing level this is the caller's own object, so saving writes into it directly
    ''' rather than into a copy.
    ''' </summary>
    Private mInfo As TorbeVia.Model.MPR_Discount_ProductDetail_Level = Nothing
    Private _Detail_ID As String = ""
    ''' <summary>
    ''' Set only after a successful update; ShowForm uses it to tell a cancelled new level from a
    ''' saved one.
    ''' </summary>
    Private _Saved As Boolean = False
    Private Sub b__errorRaise(ByVal messege As String) Handles b._errorRaise
        MsgBox(messege, MsgBoxStyle.Critical)
    End Sub


    ''' <summary>
    ''' For a new level (dlevel Nothing) it returns Nothing if the dialog closed without saving,
    ''' otherwise the object created in btnSave_Click; for an existing level it returns that same
    ''' object whether or not it was saved.
    ''' </summary>
    Public Function ShowForm(ByVal Detail_ID As String, ByVal dlevel As TorbeVia.Model.MPR_Discount_ProductDetail_Level) As TorbeVia.Model.MPR_Discount_ProductDetail_Level
        _Detail_ID = Detail_ID
        _Saved = False
        mInfo = dlevel
        If Not dlevel Is Nothing Then
            Me.txtRevenue.Text = Format(dlevel.m_MinRevenue, m_strFormatCur)
            ' A stored -1 means no percentage, so the box is left blank instead of showing -1.
            If dlevel.f_Percentage <> -1 Then
                Me.txtPercent.Text = Format(dlevel.f_Percentage, m_strFormatNum)
            Else
                Me.txtPercent.Text = ""
            End If
            Me.txtDiscount.Text = Format(dlevel.m_Discount, m_strFormatCur)
            Me.txtPromotionalQuantity.Text = Format(dlevel.f_PromotionalQuantity, m_strFormatNum)
            Me.txtNote.Text = dlevel.s_Note
            ' Only an existing level relabels the save button.
            Me.btnSave.Text = "Cập nhật(F2)"
        End If
        Me.ShowDialog()
        If dlevel Is Nothing AndAlso Not _Saved Then Return Nothing
        Return mInfo
    End Function


#Region "FORM PROCESSING"

    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub
    Private Sub FrmDiscount_Product_Level_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F2 anywhere on the form runs the save button; Ctrl+L opens the language formatting form.
        If e.KeyCode = Keys.F2 Then Me.btnSave.PerformClick()
        If e.Control Then
            If e.KeyCode = Keys.L Then
                FormatLang()
                Exit Sub
            End If
        End If
    End Sub
    Private Sub FrmDiscount_Product_Level_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Language 1 keeps the design-time texts; any other value loads translations.
        If m_Lang <> 1 Then LoadLang()
        SetInfoTitle(Me, "")
    End Sub
    Private Sub ClearInfo()
        Me.txtRevenue.Text = 0
        Me.txtPercent.Text = 0
        Me.txtDiscount.Text = 0
        Me.txtPromotionalQuantity.Text = 0
        Me.txtNote.Text = ""
        Me.txtRevenue.Focus()
    End Sub
    Private Sub LoadLang()
        clsLang.FormatLang(m_Lang, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub

    Private Sub FormatLang()
        Dim frm As New FrmFormatLangForm(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
        frm.Show()
    End Sub
    ''' <summary>
    ''' Blank revenue, discount and promotional quantity become 0 so the later CDec and CDbl calls
    ''' do not fail on empty text; percentage stays blank on purpose because blank is saved as -1.
    ''' Example: a blank revenue becomes 0, CDec gives 0, the message shows, focus returns and the
    ''' save stops.
    ''' </summary>
    Private Function CheckOK() As Boolean
        If Me.txtRevenue.Text = "" Then Me.txtRevenue.Text = 0
        If Me.txtDiscount.Text = "" Then Me.txtDiscount.Text = 0
        If Me.txtPromotionalQuantity.Text = "" Then Me.txtPromotionalQuantity.Text = 0
        If CDec(Me.txtRevenue.Text) = 0 Then
            ShowMsgMultiLang("Nhập doanh số min !", 955)
            Me.txtRevenue.Focus()
            Return False
        End If
        Return True
    End Function
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If Not CheckOK() Then Exit Sub
        ' Fields are written into mInfo before the update call, so mInfo already holds the edits
        ' even when the update returns False and the form stays open.
        If mInfo Is Nothing Then mInfo = New TorbeVia.Model.MPR_Discount_ProductDetail_Level
        mInfo.s_DiscountDetail_ID = _Detail_ID
        mInfo.m_MinRevenue = CDec(Me.txtRevenue.Text)
        ' Example: "" fails IsNumeric and is saved as -1, while "5" is saved as 5.
        If IsNumeric(Me.txtPercent.Text) Then
            mInfo.f_Percentage = CDbl(Me.txtPercent.Text)
        Else
            mInfo.f_Percentage = -1
        End If
        If IsNumeric(Me.txtDiscount.Text) Then mInfo.m_Discount = CDec(Me.txtDiscount.Text)
        mInfo.f_PromotionalQuantity = CDbl(Me.txtPromotionalQuantity.Text)
        mInfo.s_Note = Me.txtNote.Text
        ' The form closes only on success; otherwise it stays open so the user can retry.
        If b.UPDATEDBItemLevel(_Detail_ID, mInfo) Then
            _Saved = True
            ShowMsgInfoMultiLang("Đã lưu dữ liệu!", 10)
            Me.Close()
        End If
    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
    Private Sub txtRevenue_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRevenue.KeyDown
        ' Enter moves focus from Revenue to Percent, Discount, Promotional quantity and Note.
        If e.KeyCode = Keys.Enter Then
            Me.txtPercent.Focus()
        End If
    End Sub
    Private Sub txtPercent_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPercent.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.txtDiscount.Focus()
        End If
    End Sub
    Private Sub txtDiscount_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDiscount.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.txtPromotionalQuantity.Focus()
        End If

    End Sub
    Private Sub txtPromotionalQuantity_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPromotionalQuantity.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.txtNote.Focus()
        End If
    End Sub
    Private Sub txtRevenue_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRevenue.KeyPress
        Dim KeyAscii As Short = AscW(e.KeyChar)
        ' Enter is not filtered, so the KeyDown handlers can move focus. Every other key goes to
        ' the clsu helper, and when KeyAscii comes back as 0 the keystroke is dropped.
        If KeyAscii <> System.Windows.Forms.Keys.Return Then
            clsu.UltraTextBox_KeyPress(KeyAscii, txtRevenue)
            If KeyAscii = 0 Then
                e.Handled = True
            End If
        End If
    End Sub
    Private Sub txtRevenue_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRevenue.Leave
        ' On leaving, the box is reformatted with the number format, although ShowForm filled it
        ' with the currency format.
        clsu.UltraTextBox_LostFocus(m_strFormatNum, Me.txtRevenue)
    End Sub
    Private Sub txtRevenue_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRevenue.ValueChanged
        ' While typing, revenue uses a fixed pattern rather than m_strFormatNum or m_strFormatCur.
        clsu.UltraTextBox_Change("#,##0.##", txtRevenue)
    End Sub
    Private Sub txtPercent_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPercent.KeyPress
        Dim KeyAscii As Short = AscW(e.KeyChar)
        If KeyAscii <> System.Windows.Forms.Keys.Return Then
            clsu.UltraTextBox_KeyPress(KeyAscii, txtPercent)
            If KeyAscii = 0 Then
                e.Handled = True
            End If
        End If
    End Sub
    Private Sub txtPercent_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPercent.ValueChanged
        clsu.UltraTextBox_Change(m_strFormatNum, txtPercent)
    End Sub
    Private Sub txtDiscount_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDiscount.KeyPress
        Dim KeyAscii As Short = AscW(e.KeyChar)
        If KeyAscii <> System.Windows.Forms.Keys.Return Then
            clsu.UltraTextBox_KeyPress(KeyAscii, txtDiscount)
            If KeyAscii = 0 Then
                e.Handled = True
            End If
        End If
    End Sub
    Private Sub txtDiscount_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDiscount.ValueChanged
        ' Discount uses the currency format while typing and has no Leave handler, unlike revenue
        ' and promotional quantity.
        clsu.UltraTextBox_Change(m_strFormatCur, txtDiscount)
    End Sub
    Private Sub txtPromotionalQuantity_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPromotionalQuantity.KeyPress
        Dim KeyAscii As Short = AscW(e.KeyChar)
        If KeyAscii <> System.Windows.Forms.Keys.Return Then
            clsu.UltraTextBox_KeyPress(KeyAscii, txtPromotionalQuantity)
            If KeyAscii = 0 Then
                e.Handled = True
            End If
        End If
    End Sub
    Private Sub txtPromotionalQuantity_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPromotionalQuantity.Leave
        clsu.UltraTextBox_LostFocus(m_strFormatNum, txtPromotionalQuantity)
    End Sub

#End Region

End Class
