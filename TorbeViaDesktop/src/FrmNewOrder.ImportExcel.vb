' Handles Enter-key navigation on the order form and imports order lines from a spreadsheet
' already loaded into a DataTable. AddControlKeyDown attaches one shared KeyDown handler to the
' header fields. That handler turns Enter into a Tab and records which percent or commission field
' the user last typed in, using iLockDis and iLockHH. CheckImport finds the expected columns by
' header text and reports whether the required ones exist. ImportOrderExcel reads each row by
' fixed column position, resolves its code through clsPro.getCode, passes it to AddProduct, and
' calls SubTotal once at the end.
Imports System.Data.SqlClient
Imports System.IO
Imports TorbeVia.Desktop.ModMain
Imports Infragistics.Win.UltraWinGrid
Imports TorbeVia.BLL
Imports TorbeVia.Model
Partial Public Class FrmNewOrder
    Inherits System.Windows.Forms.Form

#Region "Properties"
#End Region

#Region "Key Press"
    ''' <summary>
    ''' AddHandler adds another delegate each time it runs, so this must run only once per form
    ''' instance, or ControlKeyDown would fire repeatedly for each key press.
    ''' </summary>
    Private Sub AddControlKeyDown()
        AddHandler Me.txtNumID.KeyDown, AddressOf ControlKeyDown
        AddHandler Me.txtChar.KeyDown, AddressOf ControlKeyDown
        AddHandler Me.txtInvoice.KeyDown, AddressOf ControlKeyDown
        AddHandler Me.txtSymbolInvoice.KeyDown, AddressOf ControlKeyDown
        AddHandler Me.txtQuantity.KeyDown, AddressOf ControlKeyDown
        AddHandler Me.txtMoney.KeyDown, AddressOf ControlKeyDown
        AddHandler Me.txtTotalDiscount.KeyDown, AddressOf ControlKeyDown
        AddHandler Me.txtTotalTax.KeyDown, AddressOf ControlKeyDown
        AddHandler Me.txtDateID.KeyDown, AddressOf ControlKeyDown
        AddHandler Me.cboContact.KeyDown, AddressOf ControlKeyDown
        AddHandler Me.cboPaymentTerm.KeyDown, AddressOf ControlKeyDown
        AddHandler Me.cboTax.KeyDown, AddressOf ControlKeyDown
        AddHandler Me.dtOrderDate.KeyDown, AddressOf ControlKeyDown
        AddHandler Me.txtPercent.KeyDown, AddressOf ControlKeyDown
        AddHandler Me.txtMPercent.KeyDown, AddressOf ControlKeyDown
        AddHandler Me.txtCommission.KeyDown, AddressOf ControlKeyDown
        AddHandler Me.txt_m_Commission.KeyDown, AddressOf ControlKeyDown
        AddHandler Me.txtPhone.KeyDown, AddressOf ControlKeyDown
    End Sub
    Private Sub ControlKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Dim _ctrl As Control = DirectCast(sender, Control)
        If e.KeyCode = Keys.Enter Then
            ' Only a control named cboPrice treats Enter as a command to add the active grid
            ' product; every other control moves focus on by sending a Tab keystroke.
            If Not _ctrl.Name = "cboPrice" Then
                SendKeys.Send(vbTab)
            Else
                ' With no active data row there is nothing to add, so Enter is ignored.
                If GridProduct.ActiveRow Is Nothing OrElse GridProduct.ActiveRow.Index = -1 Then
                    Exit Sub
                Else
                    AddMultiProduct(False)
                End If
            End If
        Else
            ' Any key other than Enter records the field being edited: iLockDis becomes 1 for
            ' txtPercent or 2 for txtMPercent, and iLockHH becomes 0 for txtCommission or 1 for
            ' txt_m_Commission; other controls leave both unchanged.
            Select Case _ctrl.Name
                Case "txtPercent"
                    iLockDis = 1
                Case "txtMPercent"
                    iLockDis = 2
                Case "txtCommission"
                    iLockHH = 0
                Case "txt_m_Commission"
                    iLockHH = 1
            End Select
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Headers are trimmed and lowercased before comparing, so a header "  SL " matches "SL". Each
    ''' ByRef index starts at -1 and takes the position of its header; if a header appears twice,
    ''' the later column wins.
    ''' </summary>
    Private Function CheckImport(ByVal tb As DataTable, _
ByRef vtMa As Integer, ByRef vtDVT As Integer, ByRef vtSL As Integer, ByRef vtDG As Integer, _
ByRef vtCK As Integer, ByRef vtTienCK As Integer, ByRef vtGhiChu As Integer) As Boolean
        vtMa = -1 : vtDVT = -1 : vtSL = -1 : vtDG = -1
        vtCK = -1 : vtTienCK = -1 : vtGhiChu = -1
        For i As Integer = 0 To tb.Columns.Count - 1
            If tb.Columns(i).ColumnName.Trim.ToLower = "mã hàng".ToLower Then
                vtMa = i
            ElseIf tb.Columns(i).ColumnName.Trim.ToLower = m_LangUnit.ToLower _
                Or tb.Columns(i).ColumnName.Trim.ToLower = "ĐVT".ToLower Then
                vtDVT = i
            ElseIf tb.Columns(i).ColumnName.Trim.ToLower = "Số lượng".ToLower _
                Or tb.Columns(i).ColumnName.Trim.ToLower = "SL".ToLower Then
                vtSL = i
            ElseIf tb.Columns(i).ColumnName.Trim.ToLower = "Đơn giá".ToLower _
                Or tb.Columns(i).ColumnName.Trim.ToLower = "ĐG".ToLower Then
                vtDG = i
            ElseIf tb.Columns(i).ColumnName.Trim.ToLower = "%CK".ToLower _
                Or tb.Columns(i).ColumnName.Trim.ToLower = "% CK".ToLower Then
                vtCK = i
            ElseIf tb.Columns(i).ColumnName.Trim.ToLower = "Tiền CK".ToLower _
                Or tb.Columns(i).ColumnName.Trim.ToLower = "Chiết khấu".ToLower Then
                vtTienCK = i
            ElseIf tb.Columns(i).ColumnName.Trim.ToLower = "Ghi chú".ToLower Then
                vtGhiChu = i
            ElseIf Not vtMa = -1 And Not vtDVT = -1 And Not vtSL = -1 And Not vtDG = -1 _
                   And Not vtCK = -1 And Not vtTienCK = -1 And Not vtGhiChu = -1 Then
                Exit For
            End If
        Next
        ' The note column is optional, so its index may stay -1 and the check still passes; the
        ' other six must exist, otherwise a message is shown and False returned.
        If vtMa = -1 Or vtDVT = -1 Or vtSL = -1 Or vtDG = -1 Or vtCK = -1 Or vtTienCK = -1 Then
            ShowMsgMultiLang("Trong file Excel phải tồn tại các cột : Mã hàng, ĐVT hoặc Đơn vị tính, SL hoặc Số lượng, ĐG hoặc Đơn giá, %CK, Tiền CK !", 963)
            Return False
        Else
            Return True
        End If
    End Function

    Private Sub ImportOrderExcel(ByVal tb As DataTable)
        ' Stays True until the user answers Yes for the first unknown code; from then on, later
        ' unknown codes are skipped without asking. Answering No ends the loop.
        Dim connOpen As Boolean = True
        ' Starts at 2, so the first data row is reported to the user as row 2.
        Dim iEXRow As Integer = 2, ProductCode, kProductCode As String
        Dim Sl, DG, CK, TienCK As Double : Dim ProductUnit, Ghichu As String
        For Each row As DataRow In tb.Rows
            ProductCode = row(0).ToString()
            ' Rows with an empty first cell are skipped but still advance iEXRow.
            If Not ProductCode = "" Then
                kProductCode = clsPro.getCode(ProductCode, "")
                If kProductCode = "" Then
                    If connOpen Then
                        If ShowMsgYesNo("Mã hàng '" & ProductCode & "' dòng(" & iEXRow.ToString() & ") trong file excel chưa được định nghĩa" & vbNewLine & "Chọn YES để tiếp tục(Bỏ qua dòng không hợp lệ)" & vbNewLine & "Chọn NO dừng lại để kiểm tra", m_MsgCaption) = Windows.Forms.DialogResult.Yes Then
                            connOpen = False
                        Else : Exit For : End If
                    Else
                        Continue For
                    End If
                Else
                    ' Values are read by position, not by the indexes CheckImport finds: 0 code, 2
                    ' quantity, 3 price, 4 unit, 5 percent, 6 discount amount, 7 note. Columns
                    ' past Count keep these defaults.
                    Sl = 0.0 : DG = 0.0 : CK = 0.0 : Ghichu = ""
                    If Not IsDBNull(row(2)) AndAlso IsNumeric(row(2)) Then Sl = CDbl(row(2))
                    ' A missing or non-numeric price is passed on as -1, which keeps it distinct
                    ' from an explicit 0.
                    DG = -1.0
                    If tb.Columns.Count > 3 Then
                        If Not IsDBNull(row(3)) AndAlso IsNumeric(row(3)) Then DG = CDbl(row(3))
                    End If
                    ProductUnit = ""
                    If tb.Columns.Count > 4 Then ProductUnit = row(4).ToString()
                    CK = 0.0
                    If tb.Columns.Count > 5 Then If Not IsDBNull(row(5)) AndAlso IsNumeric(row(5)) Then CK = CDbl(row(5))
                    TienCK = 0.0
                    If tb.Columns.Count > 6 Then If Not IsDBNull(row(6)) AndAlso IsNumeric(row(6)) Then TienCK = CDbl(row(6))
                    Ghichu = ""
                    If tb.Columns.Count > 7 Then Ghichu = row(7).ToString()
                    AddProduct(kProductCode, ProductUnit, Sl, DG, False, False, CK, TienCK, Ghichu, True, 0.0)
                End If
            End If
            iEXRow += 1
        Next
        ' Runs once after the loop, including when the user stopped it with No, so lines added
        ' before the stop are totalled.
        SubTotal(True)
    End Sub

End Class
