' Handles the colour, image and input events of the new-product form. It builds a category path
' for txtLevel, appends colour and price entries to the list behind GridColor, checks the product
' code for duplicates, opens grid layout dialogs on Ctrl+Z, and adds or views images for the
' record in txtSID. GridColor's DataSource must already be an IList(Of MPR_Product_Color), because
' new entries are added to that list in place.
Imports TorbeVia.Model
Imports TorbeVia.BLL
Imports TorbeVia.Ulti
Imports Infragistics.Win.UltraWinGrid

Partial Public Class FrmNewProduct
    Inherits System.Windows.Forms.Form

#Region " CLS "



#End Region


#Region " ULTI "
  
#End Region


#Region " PRODUCT "

   
    
    ''' <summary>
    ''' Builds the text from the rows of getListLevel(s), so the result depends on row order. Level
    ''' 0 is prepended bare, level 1 is prepended with a leading "\", and level 2 is appended after
    ''' a "\". For example, rows C(2), B(1), A(0) give "\C", then "\B\C", then "A\B\C".
    ''' </summary>
    Private Sub phancap(ByVal s As String)
        Dim txt As String = ""
        Dim dt As DataSet = cls.getListLevel(s)

        For Each rw As DataRow In dt.Tables(0).Rows
            ' A null i_Level becomes -1, which matches no branch, so that row is skipped.
            If IsNull(rw("i_Level"), -1) = 0 Then
                txt = rw("s_Name") + txt
            Else
                If IsNull(rw("i_Level"), -1) = 1 Then
                    txt = "\" & (rw("s_Name") + txt)
                Else
                    If IsNull(rw("i_Level"), -1) = 2 Then
                        txt = txt + ("\" & rw("s_Name"))
                    End If
                End If
            End If
        Next
        txtLevel.Text = txt
    End Sub
#End Region


#Region " Color "
    Private Sub T_AddColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_AddColor.Click
        cboMauSac.Focus()
    End Sub
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' This is the grid's own list, so the Add below changes the bound data directly.
        Dim lst As IList(Of MPR_Product_Color) = CType(GridColor.DataSource, IList(Of MPR_Product_Color))
        Dim o As New MPR_Product_Color
        o.Color_ID = CType(cboMauSac.Value, String)
        ' CDbl throws on empty or non-numeric text, so nothing is added unless both price boxes hold a number.
        Try
            o.PriceBuy = CDbl(txtPriceBuyCL.Text)
            o.PriceSales = CDbl(txtPriceSaleCL.Text)
        Catch ex As InvalidCastException
            Exit Sub
        End Try
        o.Note = txtNoteCL.Text
        lst.Add(o)
        ' Clearing the source before setting the same list again makes the grid bind again, so the
        ' added row appears.
        GridColor.DataSource = Nothing
        GridColor.DataSource = lst
        ' Both price boxes go back to zero in the currency format, ready for the next colour.
        txtPriceBuyCL.Text = Format(0, m_strFormatCur)
        txtPriceSaleCL.Text = Format(0, m_strFormatCur)
        txtNoteCL.Text = ""
    End Sub

#End Region


#Region " CONGNO "

    Private Sub txtDiscountBuy_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDiscountBuy.KeyPress
        ' clsu may set keyascii to zero to reject the key.
        Dim keyascii As Int16 = CInt(Asc(e.KeyChar))
        clsu.UltraTextBox_KeyPress(keyascii, sender)
        If keyascii = 0 Then
            ' Marking the event handled stops a rejected key from reaching the box.
            e.Handled = True
        End If
    End Sub

    Private Sub txtDiscountBuy_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDiscountBuy.Leave
        clsu.UltraTextBox_LostFocus("#,##0.####", sender)
    End Sub

    Private Sub txtDiscountBuy_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDiscountBuy.ValueChanged
        clsu.UltraTextBox_Change("#,##0.####", sender)
    End Sub

    Private Sub txtProduct_ID_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtProduct_ID.Leave
        ' An empty code is not checked, so the user can leave the box blank.
        If Me.txtProduct_ID.Text = "" Then
            Exit Sub
        End If
        Dim dul As Boolean = cls.CheckDulicate(Me.txtProduct_ID.Text, Me.txtSID.Text)
        If dul Then
            ' On a duplicate, message 277 is shown and focus returns to the code box.
            ShowMsgMultiLang("Mã hàng đã tồn tại !", 277)
            Me.txtProduct_ID.Focus()
            Exit Sub
        End If
    End Sub

    Private Sub GridImport_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridImport.KeyDown
        ' The layout dialog for GridImport opens only when fSecGiamua is set, whereas GridOrder's
        ' opens without that check.
        If fSecGiamua Then
            If e.Control = True And e.KeyCode = Keys.Z Then
                Dim frm As New FrmFormatUltraGrid(Me.Name, GridImport, m_Lang)
                frm.ShowDialog()
            End If
        End If
    End Sub

    Private Sub GridOrder_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridOrder.KeyDown
        If e.Control = True And e.KeyCode = Keys.Z Then
            Dim frm As New FrmFormatUltraGrid(Me.Name, GridOrder, m_Lang)
            frm.ShowDialog()
        End If
    End Sub

#End Region

#Region "IMG and Note"
    Private Sub LinkAddIMG_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkAddIMG.LinkClicked
        ' Image actions need a saved record, so they do nothing while txtSID is empty.
        If txtSID.Text = "" Then
            Exit Sub
        End If
        ' "Done" is shown only when AddImageProduct returns True.
        Dim bba As Boolean = AddImageProduct(txtSID.Text)
        If bba Then
            ShowMsgInfo("Done", "Thông báo")
        End If
    End Sub

    Private Sub LinkViewIMG_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkViewIMG.LinkClicked
        If txtSID.Text = "" Then
            Exit Sub
        End If
        Dim frm As New frmProductPhoto
        frm.ShowForm(txtSID.Text)
    End Sub

    Private Sub txtNoteTemp_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNoteTemp.TextChanged

    End Sub

#End Region

    Private Sub b__errorRaise(ByVal messege As String) Handles _
            b._errorRaise
        ' Shows the error message raised by b's _errorRaise event.
        ShowMsg(messege, "Thông báo")
    End Sub
End Class
