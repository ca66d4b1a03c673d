' Dialog for adding or editing product unit prices in a list that the caller supplies, with each
' price also shown as a percentage above or below a base price. The constructor takes the list and
' the base price. ShowDialog with Nothing opens add mode, where each save appends a new entry and
' clears the fields for the next one. ShowDialog with an existing entry opens edit mode, where
' save writes into that entry and closes the form. Pressing Enter in either price box recomputes
' the other box from the base price.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinEditors

Imports TorbeVia.Model
Imports TorbeVia.BLL

Public Class FrmNewUnitPrice
    ''' <summary>
    ''' The caller's list. Entries added in add mode go into this same instance, so they reach the
    ''' caller through it rather than through the return value.
    ''' </summary>
    Private arrUnitP As System.Collections.Generic.IList(Of MPR_Product_UnitPrices)
    ''' <summary>
    ''' Base price that percentages are measured against.
    ''' </summary>
    Private price As Decimal = New Decimal()
    ''' <summary>
    ''' Chooses the edit branch in btnSave_Click; it is set only when ShowDialog receives a
    ''' non-Nothing entry.
    ''' </summary>
    Private fEdit As Boolean = False
    Private unitP As MPR_Product_UnitPrices

    Public Sub New()
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub
    Public Sub New(ByVal m_arrUnitP As System.Collections.Generic.IList(Of MPR_Product_UnitPrices), ByVal Price As Decimal)
        InitializeComponent()
        Me.price = Price
        Me.arrUnitP = m_arrUnitP
    End Sub

    ''' <summary>
    ''' Returns the entry it was given, edited in place, or Nothing in add mode.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal u As MPR_Product_UnitPrices) As MPR_Product_UnitPrices
        unitP = u
        If Not u Is Nothing Then
            fEdit = True
        End If
        If fEdit Then
            ' The "#,##0" pattern adds thousands separators and drops decimals.
            Me.txtUnitPrice.Text = Format(u.m_Price, "#,##0")
            Me.txtNote.Text = u.s_Note
            Me.txtPriceImport.Text = u.f_PriceImport
            btnSave.Text = "Cập nhật"
        End If
        ShowDialog()
        Return unitP
    End Function

    ''' <summary>
    ''' F2 saves, Escape closes, and Ctrl+L opens the language formatting form for this dialog.
    ''' </summary>
    Private Sub FrmNewUnitPrice_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 Then btnSave.PerformClick()
        If e.KeyCode = Keys.Escape Then Me.Close()
        If e.Control = True Then
            If e.KeyCode = Keys.L Then FormatLang()
        End If
    End Sub

    ''' <summary>
    ''' Resets the fields after each add so the open dialog is ready for another price.
    ''' </summary>
    Private Sub ClearInfo()
        Me.txtUnitPrice.Text = 0
        Me.txtPriceImport.Text = 0
        Me.txtNote.Text = ""
    End Sub

    Private Sub FormatLang()
        Dim frmlang As New FrmFormatLangForm(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
        frmlang.Show()
    End Sub
    Private Sub LoadLang(ByVal lang As Integer)
        Call clsLang.FormatLang(lang, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing)
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If fEdit Then
            For Each u As MPR_Product_UnitPrices In arrUnitP
                ' Duplicate prices are compared as Double, and the entry with the edited entry's
                ' ordinal is skipped, so saving an unchanged price does not count as a duplicate.
                If Convert.ToDouble(u.m_Price) = CDbl(Me.txtUnitPrice.Text) And u.i_Ordinal <> unitP.i_Ordinal Then
                    Call ShowMsgMultiLang("Đơn giá đã tồn tại.", 1471)
                    Exit Sub
                End If
            Next

            If CDbl(Me.txtUnitPrice.Text) = 0 Then
                Call ShowMsgMultiLang("Chưa nhập đơn giá !", 1472)
                Me.txtUnitPrice.Focus()
                Exit Sub
            End If
            ' Writes into the object passed to ShowDialog rather than a copy.
            Me.unitP.m_Price = CDbl(Me.txtUnitPrice.Text)
            Me.unitP.s_Note = Me.txtNote.Text
            Me.unitP.f_PriceImport = CDbl(Me.txtPriceImport.Text)
            Me.Close()
        Else
            For Each u As MPR_Product_UnitPrices In arrUnitP
                If Convert.ToDouble(u.m_Price) = CDbl(Me.txtUnitPrice.Text) Then
                    Call ShowMsgMultiLang("Đơn giá đã tồn tại.", 1471)
                    Exit Sub
                End If
            Next

            If CDbl(Me.txtUnitPrice.Text) = 0 Then
                Call ShowMsgMultiLang("Chưa nhập đơn giá !", 1472)
                Me.txtUnitPrice.Focus()
                Exit Sub
            End If
            Dim m As MPR_Product_UnitPrices = New MPR_Product_UnitPrices()
            m.m_Price = CDbl(Me.txtUnitPrice.Text)
            m.s_Note = Me.txtNote.Text
            ' The ordinal is the count before adding, so a list with 3 entries gives the new one
            ' ordinal 3.
            m.i_Ordinal = arrUnitP.Count
            m.f_PriceImport = CDbl(Me.txtPriceImport.Text)
            arrUnitP.Add(m)
            ' The form stays open in add mode, so several prices can be entered in one session.
            ClearInfo()
        End If

    End Sub

    Private Sub txtUnitPrice_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtUnitPrice.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' A blank percentage becomes 0 and a positive one is reset to 0 before it is
            ' recomputed; a negative value is kept.
            If Me.txtPriceImport.Text = "" Then
                Me.txtPriceImport.Text = 0
            Else
                If CDbl(Me.txtPriceImport.Text) > 0 Then
                    Me.txtPriceImport.Text = 0
                End If
            End If
            ' With no base price there is nothing to measure the percentage against.
            If CDbl(Me.txtUnitPrice.Text) = 0 Or Me.price = 0 Then
                Me.txtPriceImport.Text = Format(CDec(Me.txtPriceImport.Text), m_strFormatCur)
            Else
                ' Percentage difference from the base price, for example (110,000 − 100,000) /
                ' 100,000 × 100 = 10.
                Me.txtPriceImport.Text = Format(((CDec(Me.txtUnitPrice.Text) - Me.price) / Me.price) * 100, m_strFormatCur)
            End If

            ' Moves on to the percentage box, matching the Enter chain from unit price to
            ' percentage to note.
            Me.txtPriceImport.Focus()
        End If
    End Sub
    ''' <summary>
    ''' If the key check leaves t at 0, the keystroke is swallowed.
    ''' </summary>
    Private Sub txtUnitPrice_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUnitPrice.KeyPress, txtPriceImport.KeyPress
        Dim t As Int16 = 0
        t = Asc(e.KeyChar)
        Call clsu.UltraTextBox_KeyPress(t, Me.txtUnitPrice)
        If t = 0 Then e.Handled = True
    End Sub
    Private Sub txtUnitPrice_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPriceImport.ValueChanged, txtUnitPrice.ValueChanged
        Call clsu.UltraTextBox_Change(m_strFormatCur, Me.txtUnitPrice)
    End Sub
    Private Sub txtPriceImport_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPriceImport.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The unit price is cleared first, then rebuilt entirely from the base price and the
            ' percentage.
            If Me.txtUnitPrice.Text = "" Then
                Me.txtUnitPrice.Text = 0
            Else
                If CDbl(Me.txtUnitPrice.Text) > 0 Then
                    Me.txtUnitPrice.Text = 0
                End If
            End If
            If CDbl(Me.txtPriceImport.Text) = 0 Then
                Me.txtUnitPrice.Text = Format(Me.price, m_strFormatCur)
            Else
                ' For example, a base of 100,000 at 10 percent gives 100,000 + 100,000 × 10 / 100
                ' = 110,000. A percentage of 0 gives the base price itself.
                Me.txtUnitPrice.Text = Format(Me.price + ((Me.price * CDec(Me.txtPriceImport.Text)) / 100), m_strFormatCur)
            End If
            Me.txtNote.Focus()
        End If
    End Sub
    Private Sub txtPriceImport_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPriceImport.KeyPress
        Dim t As Int16 = 0
        t = Asc(e.KeyChar)
        Call clsu.UltraTextBox_KeyPress(t, Me.txtUnitPrice)
        If t = 0 Then e.Handled = True
    End Sub
    Private Sub txtPriceImport_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPriceImport.ValueChanged
        Call clsu.UltraTextBox_Change(m_strFormatCur, Me.txtPriceImport)
    End Sub

    Private Sub FrmNewUnitPrice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Language 1 skips translation; any other language value relabels the form's controls.
        If m_Lang <> 1 Then Call LoadLang(m_Lang)
        Me.BackColor = m_sysColor
        Me.Text = Formtitle
        Me.Icon = My.Resources.TorbeVia_logo
    End Sub
End Class
