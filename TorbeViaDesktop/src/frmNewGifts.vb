' A dialog for entering or editing one MLS_Gifts record: an issue number, creation date, validity
' range, quantity, a value and whether that value is money or a percentage, plus a note. A caller
' can first fill the fields through LoadInfo, which reads a record from B_Gifts.getInfo, and then
' opens the form with the ShowDialog overload. Each save path runs CheckOK, then SetInfo, then
' B_Gifts.UpdateDB. An empty txtSID marks a new record. When the dialog closes, it returns the ID
' of the last successful save.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.Ulti
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win

Public Class frmNewGifts
    Private WithEvents b As New B_Gifts
    Private m_fEdit As Boolean = False
    ''' <summary>
    ''' Holds the s_ID of the last successful save. It stays "" when nothing was saved, and the
    ''' ShowDialog overload returns it.
    ''' </summary>
    Private sSelect As String = ""

    ''' <summary>
    ''' fEdit goes through CBool, so it must be "True", "False" or a numeric string, or an
    ''' InvalidCastException is thrown. The call blocks until the form closes.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal fEdit As String) As String
        m_fEdit = CBool(fEdit)
        Me.ShowDialog()
        Return sSelect
    End Function

    Private Sub frmNewGifts_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub

    ''' <summary>
    ''' Escape closes the form. F2 behaves like btnSave and F4 behaves like btnSaveClose.
    ''' </summary>
    Private Sub frmNewGifts_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Close()
        If e.KeyCode = Keys.F2 Then
            Dim fOK As Boolean = Save()
            If fOK Then
                ShowMsg(m_MsgSaveSuccess, m_MsgCaption)
                ' A non-empty txtSID means LoadInfo filled an existing record, so the form closes.
                ' A new entry is cleared and the form stays open for the next one.
                If txtSID.Text <> "" Then
                    ClearInfo()
                    Close()
                Else
                    ClearInfo()
                End If
            End If
        End If
        If e.KeyCode = Keys.F4 Then
            Dim fOK As Boolean = Save()
            If fOK Then
                ShowMsg(m_MsgSaveSuccess, m_MsgCaption)
                ClearInfo()
                Close()
            End If
        End If
    End Sub

    Private Sub frmNewGifts_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = Formtitle
        ' When LoadInfo already ran, txtSID is set and the combo is filled, so reloading it here
        ' would reset the chosen unit.
        If txtSID.Text = "" Then
            LoadCombo()
        End If
    End Sub

    'Load tỉ lệ
    Private Sub LoadCombo()
        ' Index 0 means a money amount and index 1 means a percentage. LoadInfo and SetInfo both
        ' map IsValue to the test index <> 0.
        cboValue.Items.Clear()
        cboValue.Items.Add("Tiền")
        cboValue.Items.Add("%")

        cboValue.SelectedIndex = 0
    End Sub

    'Khoi tao
    Private Sub ClearInfo()
        ' Blanking txtSID makes the next save treat the entry as a new record.
        txtSID.Text = ""
        txtNumberID.Text = ""
        dtCreateDate.Value = Now
        dtFrom.Value = Now
        dtTo.Value = Now
        txtQty.Text = Format(0, m_strFormatNum)
        txtValue.Text = Format(0, m_strFormatCur)
        cboValue.SelectedIndex = 0
        txtNote.Text = ""

        txtNumberID.Focus()
    End Sub

    Public Sub LoadInfo(ByVal s_ID As String)
        Dim m As MLS_Gifts = b.getInfo(s_ID)
        ' When no record is found, the fields and the combo keep their current state.
        If IsNothing(m) Then
            Exit Sub
        End If

        LoadCombo()

        txtSID.Text = m.s_ID
        txtNumberID.Text = m.s_NumberID
        dtCreateDate.Value = m.dt_DayMonth
        dtFrom.Value = m.dtFrom
        dtTo.Value = m.dtTo
        txtQty.Text = CStr(m.i_Qty)
        txtValue.Text = CStr(m.m_Value)
        If Not m.IsValue Then
            cboValue.SelectedIndex = 0
        Else
            cboValue.SelectedIndex = 1
        End If
        txtNote.Text = m.s_Note
    End Sub

    Private Function SetInfo() As MLS_Gifts
        Dim m As MLS_Gifts = New MLS_Gifts

        m.s_ID = txtSID.Text
        m.s_NumberID = txtNumberID.Text
        m.dt_DayMonth = dtCreateDate.Value
        m.dtFrom = dtFrom.Value
        m.dtTo = dtTo.Value
        ' CInt and CDbl parse the text by the current culture, so group separators written by the
        ' formatting handlers are accepted. Text that is not a number throws.
        m.i_Qty = CInt(txtQty.Text)
        m.m_Value = CDbl(txtValue.Text)
        m.IsValue = (cboValue.SelectedIndex <> 0)
        m.s_Note = txtNote.Text

        ' Creator and editor are both set to the logged-in user. UpdateDB receives both fields.
        m.s_UserCreate = m_UIDLogin
        m.s_UserEdit = m_UIDLogin

        Return m
    End Function

    Private Function CheckOK() As Boolean
        If txtNumberID.Text = "" Then
            ShowMsgMultiLang("Bạn chưa nhập đợt phát hành.", 1256)
            txtNumberID.Focus()
            Return False
        End If

        ' A zero quantity or value is rejected. Checks run in order, and only the first failing
        ' field gets the message and focus.
        If CInt(txtQty.Text) = 0 Then
            ShowMsgMultiLang("Bạn chưa nhập số lượng phiếu phát hành.", 1257)
            txtQty.Focus()
            Return False
        End If

        If CDbl(txtValue.Text) = 0 Then
            ShowMsgMultiLang("Bạn chưa nhập giá trị của mỗi phiếu.", 1258)
            txtValue.Focus()
            Return False
        End If

        Return True
    End Function
    'Luu
    Private Function Save() As Boolean
        If CheckOK() = False Then
            Return False
        End If

        Dim m As MLS_Gifts = SetInfo()

        If b.UpdateDB(m) = False Then
            ShowMsg(m_SaveDataError, m_MsgCaption)
            Return False
        End If

        ' The ID is taken from m after UpdateDB returns, so it is only recorded when the save
        ' succeeded.
        sSelect = m.s_ID

        Return True
    End Function
    'Nhan vao gia tri
    Private Sub txtValue_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtValue.KeyPress
        Dim KeyAscii As Short

        ' Enter (13) passes through untouched. For any other key, a KeyAscii of 0 after the helper
        ' call means the keystroke is discarded.
        KeyAscii = CShort(Asc(e.KeyChar))
        If KeyAscii <> 13 Then
            clsu.UltraTextBox_KeyPress(KeyAscii, txtValue)
            If KeyAscii = 0 Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txtValue_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValue.Leave

        clsu.UltraTextBox_LostFocus("", txtValue)
        ' An empty box is refilled with a formatted zero, so that CheckOK and SetInfo never
        ' convert "".
        If txtValue.Text = "" Then
            txtValue.Text = Format(0, m_strFormatNum)
        End If
    End Sub


    Private Sub txtValue_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValue.ValueChanged
        clsu.UltraTextBox_Change(m_strFormatNum, txtValue)
    End Sub

    'Nhan vao số lương
    Private Sub txtQty_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtQty.KeyPress
        Dim KeyAscii As Short

        KeyAscii = CShort(Asc(e.KeyChar))
        If KeyAscii <> 13 Then
            clsu.UltraTextBox_KeyPress(KeyAscii, txtQty)
            If KeyAscii = 0 Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txtQty_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQty.Leave

        clsu.UltraTextBox_LostFocus("", txtQty)
        If txtQty.Text = "" Then
            txtQty.Text = Format(0, m_strFormatNum)
        End If
    End Sub

    Private Sub txtQty_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQty.ValueChanged
        clsu.UltraTextBox_Change(m_strFormatNum, txtQty)
    End Sub

    ''' <summary>
    ''' Unlike btnSave, this button closes after any successful save, whether the record is new or
    ''' edited.
    ''' </summary>
    Private Sub btnSaveClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveClose.Click
        Dim fOK As Boolean = Save()
        If fOK Then
            ShowMsg(m_MsgSaveSuccess, m_MsgCaption)
            ClearInfo()
            Close()
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim fOK As Boolean = Save()
        If fOK Then
            ShowMsg(m_MsgSaveSuccess, m_MsgCaption)
            If txtSID.Text <> "" Then
                ClearInfo()
                Close()
            Else
                ClearInfo()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closes without saving. FormClosed then runs ClearMemoryUses, and sSelect keeps its last
    ''' value.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Close()
    End Sub
End Class
