' Handles Enter-driven navigation on the new-contact form, moving focus through the fields in a
' fixed order and validating the list-bound combos. KeyDown handlers on the combos move on only
' when the typed value is in the combo's list; otherwise they show a localized message and keep
' focus there. The text boxes advance on KeyPress instead, and their KeyDown handlers ignore Enter
' so focus moves once per key. Both phone fields also pass each non-Enter character through
' clsu.UltraTextBox_KeyPress before it reaches the text.
Imports TorbeVia.Model
Imports TorbeVia.BLL

Partial Public Class FrmNewContact
    Inherits System.Windows.Forms.Form

    Private Sub cboDepartment_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboDepartment.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' An unlisted value blocks progress: the message text and its number go to
            ' ShowMsgMultiLang, and focus is put back so the user must correct the entry.
            If Not cboDepartment.IsItemInList Then
                ShowMsgMultiLang("Bộ phận này không thuộc trong danh sách.", 801)
                cboDepartment.Focus()
            Else
                txtPhone1.Focus()
            End If
        End If
    End Sub

    Private Sub txtPhone1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPhone1.KeyDown
        ' Enter is left to KeyPress on this field, which moves focus to the next field on the same
        ' key, so focus moves only once.
        If e.KeyCode = Keys.Enter Then Return
    End Sub

    Private Sub txtPhone2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPhone2.KeyDown
        ' As with txtPhone1, Enter is left to txtPhone2_KeyPress, which moves focus to txtFax.
        If e.KeyCode = Keys.Enter Then Return
    End Sub

    Private Sub txtFax_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFax.KeyDown
        ' Enter is acted on in txtFax_KeyPress, which moves on to txtEmail.
        If e.KeyCode = Keys.Enter Then Return
    End Sub

    Private Sub txtEmail_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEmail.KeyDown
        ' Enter is acted on in txtEmail_KeyPress, which moves on to txtAddress.
        If e.KeyCode = Keys.Enter Then Return
    End Sub

    Private Sub txtAddress_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAddress.KeyDown
        ' Enter is acted on in txtAddress_KeyPress, which moves on to cboNation.
        If e.KeyCode = Keys.Enter Then Return
    End Sub

    ''' <summary>
    ''' Nation, province and district are checked in that order, each advancing only when its value
    ''' is listed; a valid district sends focus to btnSave, ending the chain.
    ''' </summary>
    Private Sub cboNation_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboNation.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Not cboNation.IsItemInList Then
                ShowMsgMultiLang("Quốc gia này không thuộc trong danh sách.", 900)
                cboNation.Focus()
            Else
                cboProvince.Focus()
            End If
        End If
    End Sub

    Private Sub cboProvince_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboProvince.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Not cboProvince.IsItemInList Then
                ShowMsgMultiLang("Tỉnh thành này không thuộc trong danh sách.", 901)
                cboProvince.Focus()
            Else
                cboDistrict.Focus()
            End If
        End If
    End Sub

    Private Sub cboDistrict_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboDistrict.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Not cboDistrict.IsItemInList Then
                ShowMsgMultiLang("Quận - huyện này không thuộc trong danh sách.", 902)
                cboDistrict.Focus()
            Else
                btnSave.Focus()
            End If
        End If
    End Sub

    Private Sub txtContact_ID_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtContact_ID.KeyPress
        ' Chr(13) is the carriage return that Enter produces in KeyPress.
        If e.KeyChar = Chr(13) Then txtName.Focus()
    End Sub

    Private Sub txtName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtName.KeyPress
        If e.KeyChar = Chr(13) Then cboType.Focus()
    End Sub

    Private Sub txtAddress_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAddress.KeyPress
        If e.KeyChar = Chr(13) Then cboNation.Focus()
    End Sub

    Private Sub txtPhone1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPhone1.KeyPress
        ' Enter (13) skips the helper, so it is never filtered away and can still move focus
        ' below.
        Dim KeyAscii As Short = Asc(e.KeyChar)
        If KeyAscii <> 13 Then
            clsu.UltraTextBox_KeyPress(KeyAscii, txtPhone1)
            ' A code of 0 after the helper call marks the character as rejected, and Handled keeps
            ' it out of the text box.
            If KeyAscii = 0 Then e.Handled = True
        End If
        If e.KeyChar = Chr(13) Then txtPhone2.Focus()
    End Sub

    Private Sub txtPhone2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPhone2.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        If KeyAscii <> 13 Then
            clsu.UltraTextBox_KeyPress(KeyAscii, txtPhone2)
            ' Same filtering as txtPhone1; accepted characters pass through unchanged.
            If KeyAscii = 0 Then e.Handled = True
        End If
        If e.KeyChar = Chr(13) Then txtFax.Focus()
    End Sub

    Private Sub txtFax_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFax.KeyPress
        If e.KeyChar = Chr(13) Then txtEmail.Focus()
    End Sub

    Private Sub txtEmail_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEmail.KeyPress
        If e.KeyChar = Chr(13) Then txtAddress.Focus()
    End Sub

End Class
