Imports TorbeVia.BLL
Imports TorbeVia.Model
''' <summary>
''' Payment of a point-of-sale order: cash and bank transfer (bank account, card number and type)
''' against the order total, and the change given back. ShowDialog(order) returns the payment, or
''' Nothing when the window closes without one.
''' </summary>
Public Class frmPayment
    Inherits FrmNewItemBase
    Private cboBank As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 300}
    Private mOrder As MLS_Order
    ''' <summary>
    ''' Stays Nothing until SaveItem passes every check, which is how ShowDialog reports a window
    ''' closed without paying.
    ''' </summary>
    Private mResult As MLS_Order = Nothing

    Public Sub New()
        MyBase.New()
        Me.Name = "frmPayment"
        Me.Text = "THANH TOÁN"
        btnSave.Text = "Thanh toán"
        AddField("Tổng tiền", "Total").ReadOnly = True
        AddField("Tiền mặt", "Cash")
        AddField("Chuyển khoản", "Transfer")
        tblFields.Controls.Add(New Label With {.Text = "Tài khoản", .AutoSize = True})
        tblFields.Controls.Add(cboBank)
        AddField("Số thẻ", "CardNumber")
        AddField("Loại thẻ", "CardType")
        AddField("Tiền thối lại", "MoneyBack").ReadOnly = True
        ' Only edits to the cash and transfer boxes recompute the change; the total is read-only.
        AddHandler tblFields.Controls("txtCash").TextChanged, AddressOf Amount_Changed
        AddHandler tblFields.Controls("txtTransfer").TextChanged, AddressOf Amount_Changed
        Dim tb As DataTable = New BIncome().getListBank()
        If tb IsNot Nothing Then
            ' A blank first row with an empty s_ID makes "no account" the default; SaveItem reads
            ' that empty value as no account chosen.
            Dim dr As DataRow = tb.NewRow
            dr("s_ID") = ""
            dr("s_Name") = ""
            tb.Rows.InsertAt(dr, 0)
            cboBank.DisplayMember = "s_Name"
            cboBank.ValueMember = "s_ID"
            cboBank.DataSource = tb
        End If
    End Sub

    Public Overloads Function ShowDialog(ByVal order As MLS_Order) As MLS_Order
        ' mOrder must be set before the fields below, since Amount_Changed exits while it is
        ' Nothing; setting Cash and Transfer here then fills the change, e.g. total 150000, cash
        ' 150000, transfer 0 gives 0.
        mOrder = order
        Fld("Total") = Format(order.m_Ordertotal, m_strFormatCur)
        Fld("Cash") = order.m_Ordertotal.ToString
        Fld("Transfer") = "0"
        MyBase.ShowDialog()
        Return mResult
    End Function

    Private Function Num(ByVal Key As String) As Double
        ' An empty or non-numeric box counts as 0, so the change stays computable while the user
        ' types.
        Return If(IsNumeric(Fld(Key)), CDbl(Fld(Key)), 0)
    End Function

    Private Sub Amount_Changed(ByVal sender As Object, ByVal e As EventArgs)
        If mOrder Is Nothing Then Exit Sub
        ' For example, total 200000, cash 150000, transfer 100000 gives change 50000; a short
        ' payment shows a negative amount.
        Fld("MoneyBack") = Format(Num("Cash") + Num("Transfer") - mOrder.m_Ordertotal, m_strFormatCur)
    End Sub

    Protected Overrides Function SaveItem() As String
        ' Empty boxes pass this check and count as 0; any other text that is not a number is
        ' rejected before the sum is tested.
        If (Fld("Cash") <> "" AndAlso Not IsNumeric(Fld("Cash"))) OrElse (Fld("Transfer") <> "" AndAlso Not IsNumeric(Fld("Transfer"))) Then
            ShowMsg("Số tiền không hợp lệ!", m_MsgCaption)
            Return ""
        End If
        ' For example, total 200000 with cash 120000 and transfer 50000 sums to 170000 and is
        ' refused.
        If Num("Cash") + Num("Transfer") < mOrder.m_Ordertotal Then
            ShowMsg("Số tiền thanh toán chưa đủ!", m_MsgCaption)
            Return ""
        End If
        Dim sBank As String = If(cboBank.SelectedValue Is Nothing, "", cboBank.SelectedValue.ToString)
        ' Only a transfer needs an account; a cash-only payment may keep the blank row.
        If Num("Transfer") > 0 AndAlso sBank = "" Then
            ShowMsg("Chọn tài khoản chuyển khoản!", m_MsgCaption)
            Return ""
        End If
        ' The result is a new order that carries only the payment fields, in the system currency
        ' at rate 1, not the original order's ID or total.
        mResult = New MLS_Order
        mResult.m_MoneyBack = Num("Cash") + Num("Transfer") - mOrder.m_Ordertotal
        mResult.m_Cash = CDec(Num("Cash"))
        mResult.Transfer = Num("Transfer")
        mResult.CurrPayment = m_SysCur
        mResult.m_Exchange = 1
        mResult.Bank_ID = sBank
        mResult.CardNumber = Fld("CardNumber")
        mResult.CardType = Fld("CardType")
        ' The checks above return an empty string for a failed save; the added space keeps this
        ' result non-empty even when the order ID is empty.
        Return mOrder.s_Order_ID & " "
    End Function
End Class
