' Adds products to a returns document through a barcode box, a filtered product grid and an Excel
' import, and handles keyboard navigation and number formatting for the form's inputs. Each add
' path resolves a product ID, looks up its price, discounts and visibility with GetPriceLevel,
' hands them to AddProduct, and then calls SubTotal once. The barcode box also drives
' FilterProduct while typing, but only when barcode mode is off and the no-filter box is
' unchecked. The tax field recalculates through SubTotalVAT_Dis only while iKeyTax is 2, and its
' key and leave handlers set and reset that flag. The link handlers open pick-or-create dialogs
' and then rebind or select the chosen group, customer or employee.
Imports System.Data.SqlClient
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.Ulti
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports TorbeVia.Barcode
Imports System.IO
Imports System.Drawing

Partial Public Class frmNewImportReturns
    Inherits System.Windows.Forms.Form

#Region "Declare barcode"

#End Region
#Region "Nhập matrix bằng barcode"

    ''' <summary>
    ''' Enter adds the typed code through AddMultiProduct(True). Any other key refilters the product
    ''' grid as the user types. Tab is ignored so focus can leave without side effects.
    ''' </summary>
    Private Sub txtBarcode_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtBarcode.KeyUp
        If e.KeyCode = Keys.Tab Then
            Exit Sub

        ElseIf e.KeyCode = Keys.Return Then
            'Enter
            If AddMultiProduct(True) = True Then
                ' fTextChange is cleared after a successful add, as txtBarcode_Leave also does, so
                ' the next keystroke starts a fresh filter.
                fTextChange = False

                If m_bIsBarcode = True Then
                    txtBarcode.Text = ""
                    txtBarcode.Focus()
                End If

                ' Clearing the row filter shows the whole product list again after an add, so the
                ' next search does not start from the previous narrowed view.
                Dim dt As DataTable = GridProduct.DataSource
                If dt Is Nothing Then
                    Return
                End If
                dt.DefaultView.RowFilter = Nothing
            End If
        Else
            ' Live filtering is skipped in barcode mode, before the grid has data, and when the
            ' no-filter box is checked.
            If m_bIsBarcode = True OrElse GridProduct.DataSource Is Nothing Then
                Exit Sub

            ElseIf chkNoFilterProduct.Checked = True Then
                Exit Sub
            End If

            Select Case e.KeyCode
                Case Keys.Left, Keys.Right
                    Exit Sub

                Case Keys.Back
                    ' Back and Delete refilter on the text left; an emptied box brings the full
                    ' list back.
                    If txtBarcode.Text = "" Then
                        FilterProduct()
                        txtBarcode.Text = ""
                    Else
                        fTextChange = True
                        FilterProduct()
                    End If
                Case Keys.Delete
                    If txtBarcode.Text = "" Then
                        FilterProduct()
                        txtBarcode.Text = ""
                    Else
                        fTextChange = True
                        FilterProduct()
                    End If
                ' Down moves the active row one step and stops at the last row. With 5 rows and
                ' the active index at 4, the test 4 > 4 fails and nothing moves. The caret is put
                ' back at the end of the box so typing continues after the existing text.
                Case Keys.Down
                    Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
                    Dim index As Integer
                    row = GridProduct.ActiveRow
                    If row IsNot Nothing AndAlso row.Index <> -1 AndAlso GridProduct.Rows.Count - 1 > row.Index Then
                        index = row.Index + 1
                        GridProduct.Selected.Rows.Clear()
                        GridProduct.Rows(index).Selected = True
                        GridProduct.Rows(index).Activated = True
                        If txtBarcode.Text <> "" Then
                            txtBarcode.SelectionStart = txtBarcode.Text.Length
                        End If
                    End If

                ' Up mirrors Down and stops at index 0, so the row above never goes below zero.
                Case Keys.Up
                    Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
                    Dim index As Integer

                    row = GridProduct.ActiveRow
                    If row IsNot Nothing AndAlso row.Index <> -1 AndAlso GridProduct.Rows.Count > 0 AndAlso row.Index <> 0 Then
                        GridProduct.Selected.Rows.Clear()
                        index = row.Index - 1
                        GridProduct.Rows(index).Selected = True

                        GridProduct.Rows(index).Activated = True
                        If txtBarcode.Text <> "" Then
                            txtBarcode.SelectionStart = txtBarcode.Text.Length
                        End If
                    End If

                ' Every other key counts as a text edit: the flag is set and the grid is
                ' refiltered on the current text.
                Case Else
                    fTextChange = True
                    FilterProduct()

            End Select

        End If

    End Sub
    Private Sub txtBarcode_Leave(sender As Object, e As System.EventArgs) Handles txtBarcode.Leave
        fTextChange = False

    End Sub
#End Region

    ''' <summary>
    ''' 13 is the Enter code; it is left alone so KeyUp can move focus to the price combo. Other
    ''' keys pass through the shared numeric key filter, and a KeyAscii of 0 afterwards marks the
    ''' key as handled so it is not typed.
    ''' </summary>
    Private Sub txtQuantity_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtQuantity.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        If KeyAscii <> 13 Then
            clsu.UltraTextBox_KeyPress(KeyAscii, txtQuantity)
            If KeyAscii = 0 Then
                e.Handled = True
            End If

        End If
    End Sub
    Private Sub txtQuantity_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtQuantity.KeyUp
        If e.KeyCode = Keys.Enter Then
            cboPrice.Focus()
        End If
    End Sub
    Private Sub txtQuantity_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtQuantity.ValueChanged
        clsu.UltraTextBox_Change(m_strFormatNum, txtQuantity)
    End Sub
    ''' <summary>
    ''' An empty quantity becomes 1 before formatting with m_strFormatNum. AddMultiProduct also
    ''' falls back to 1 when the text is not a positive number.
    ''' </summary>
    Private Sub txtQuantity_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQuantity.Leave
        If txtQuantity.Text = "" Then
            txtQuantity.Text = 1
        End If
        clsu.UltraTextBox_LostFocus(m_strFormatNum, txtQuantity)

    End Sub

    Private Sub dtImportDate_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles dtImportDate.KeyDown
        If e.KeyCode = Keys.Enter Then

            txtInvoice.Focus()

        End If
    End Sub

    Private Sub dtDate_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles dtDate.KeyDown
        If e.KeyCode = Keys.Enter Then

            cboStore.Focus()

        End If
    End Sub

#Region "Tax"
    ''' <summary>
    ''' Any key press in the tax box sets iKeyTax to 2, which lets ValueChanged recalculate; Enter
    ''' sends Tab to move to the next control.
    ''' </summary>
    Private Sub txtTotalTax_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtTotalTax.KeyDown
        iKeyTax = 2
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If

    End Sub
    Private Sub txtTotalTax_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTotalTax.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        If KeyAscii <> 13 Then
            clsu.UltraTextBox_KeyPress(KeyAscii, txtTotalTax)
            If KeyAscii = 0 Then
                e.Handled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' The order matters. Setting an empty box to 0 and reformatting both raise ValueChanged while
    ''' iKeyTax is still 2, so those changes recalculate too. Only after that is the flag reset to
    ''' 1, so values set by code later do not trigger SubTotalVAT_Dis.
    ''' </summary>
    Private Sub txtTotalTax_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTotalTax.Leave
        If txtTotalTax.Text = "" Then
            txtTotalTax.Text = 0
        End If

        clsu.UltraTextBox_LostFocus(FormatTotal, txtTotalTax)
        iKeyTax = 1
    End Sub
    ''' <summary>
    ''' Formatting runs on every change, but the VAT and discount totals are recomputed only while
    ''' the user is editing (iKeyTax = 2). An empty text leaves the totals untouched.
    ''' </summary>
    Private Sub txtTotalTax_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTotalTax.ValueChanged
        clsu.UltraTextBox_Change(FormatTotal, txtTotalTax)
        If txtTotalTax.Text = "" Then

            Exit Sub
        End If
        If iKeyTax = 2 Then
            SubTotalVAT_Dis()
        End If
    End Sub
#End Region

#Region "Find product"
    ''' <summary>
    ''' Selecting the existing text on entry lets the next typed search replace it instead of
    ''' appending to it.
    ''' </summary>
    Private Sub txtFind_Enter(sender As Object, e As System.EventArgs) Handles txtFind1.Enter, txtFind2.Enter
        Dim txt As UltraTextEditor
        txt = CType(sender, UltraTextEditor)

        If txt.Text <> "" Then
            txt.SelectAll()
        End If
    End Sub
    ''' <summary>
    ''' Up and Down hand focus to the grid so rows can be picked with the arrows. Enter adds the
    ''' active or selected rows, but only when there is a search text and the grid has rows.
    ''' </summary>
    Private Sub txtFind_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtFind1.KeyDown, txtFind2.KeyDown
        Dim txt As UltraTextEditor
        txt = CType(sender, UltraTextEditor)

        Select Case e.KeyCode
            Case Keys.Down
                GridProduct.Focus()

            Case Keys.Up
                GridProduct.Focus()

            Case Keys.Enter
                If txt.Text <> "" Then
                    If GridProduct.Rows.Count > 0 Then
                        AddMultiProduct()
                    End If
                End If
        End Select
    End Sub
    Private Sub txtFind_ValueChanged(sender As Object, e As System.EventArgs) Handles txtFind1.ValueChanged, txtFind2.ValueChanged
        FilterProduct()
    End Sub
#End Region

#Region "Thêm nhiều hàng"
    Private Sub btnAdd_Click(sender As System.Object, e As System.EventArgs) Handles btnAdd.Click
        AddMultiProduct()
    End Sub
    ''' <summary>
    ''' Returns True once products were handed to AddProduct and totals recomputed. It returns False
    ''' when there is no usable grid row or the barcode is unknown; an empty barcode also ends it
    ''' without a True result. Quantity defaults to 1 unless txtQuantity holds a positive number,
    ''' and the customer's group and ID from cboObject feed the price lookup.
    ''' </summary>
    Private Function AddMultiProduct(Optional ByVal Barcode As Boolean = False) As Boolean
        Dim m_Quantity As Double = 1
        If IsNumeric(txtQuantity.Text) AndAlso txtQuantity.Text > 0 Then
            m_Quantity = CDbl(txtQuantity.Text)
        End If

        Dim m_OldPrice As Double = -1
        Dim ls_s_ObjectGroup_ID As String = ""
        Dim ls_s_Object_ID As String = ""
        Dim mRow As Infragistics.Win.UltraWinGrid.UltraGridRow

        mRow = cboObject.ActiveRow
        If mRow IsNot Nothing AndAlso mRow.Index <> -1 Then
            If Not IsDBNull(mRow.Cells("s_ObjectGroup_ID").Value) Then
                ls_s_ObjectGroup_ID = mRow.Cells("s_ObjectGroup_ID").Value.ToString()
            End If
            If Not IsDBNull(mRow.Cells("s_ID").Value) Then
                ls_s_Object_ID = mRow.Cells("s_ID").Value.ToString()
            End If
        End If

        Dim m_s_Level_ID As String = ""
        ' A price level from cboPrice is used only when both mbc flags are set and a level row is
        ' active; otherwise the level ID stays empty for GetPriceLevel.
        If mbc.b_ApplyPrice And mbc.b_PriceLevel_Order And cboPrice.ActiveRow IsNot Nothing Then
            m_s_Level_ID = CType(cboPrice.ActiveRow.Cells("Level_ID").Value, String)
        End If

        ' The grid path is used only when the no-filter box is unchecked and the call did not come
        ' from the barcode box. Otherwise the code in txtBarcode is used, even when the call came
        ' from the Add button.
        If chkNoFilterProduct.Checked = False And Barcode = False Then
            ' With zero or one selected row the active row is used. Only a multi-row selection
            ' takes the loop below.
            If GridProduct.Selected.Rows Is Nothing OrElse GridProduct.Selected.Rows.Count = 0 OrElse GridProduct.Selected.Rows.Count = 1 Then
                Dim pvRow As Infragistics.Win.UltraWinGrid.UltraGridRow = GridProduct.ActiveRow
                If pvRow Is Nothing OrElse pvRow.Index = -1 Then
                    Return False
                End If

                Dim mPrice As MProduct

                ' The chosen level belongs to one product, so it is dropped when the price combo's
                ' row is for a different product than the grid row.
                If cboPrice.ActiveRow IsNot Nothing AndAlso cboPrice.ActiveRow.Cells("s_Product_ID").Value.ToString() <> pvRow.Cells("s_ID").Value.ToString() Then
                    m_s_Level_ID = ""
                End If
                mPrice = GetPriceLevel(pvRow.Cells("s_ID").Value.ToString(), m_s_Level_ID, ls_s_ObjectGroup_ID, ls_s_Object_ID)
                m_OldPrice = mPrice.m_UnitPrice
                bExistsPriceLevel = mPrice.b_Visible

                AddProduct(pvRow.Cells("s_ID").Value, m_Quantity, m_OldPrice, True, True, mPrice.f_Discount, 0, "", "", False, mPrice.f_Discount2)
            Else
                ' Each selected row is priced with the same level ID and customer, and
                ' bExistsPriceLevel ends up holding the last row's visibility. Focus then moves to
                ' the quantity grid so the added lines can be edited.
                For Each mRow In GridProduct.Selected.Rows
                    'tìm giá của mode sản phẩm
                    Dim mPrice As MProduct = GetPriceLevel(mRow.Cells("s_ID").Value.ToString(), m_s_Level_ID, ls_s_ObjectGroup_ID, ls_s_Object_ID)
                    m_OldPrice = mPrice.m_UnitPrice
                    bExistsPriceLevel = mPrice.b_Visible

                    AddProduct(mRow.Cells("s_ID").Value, m_Quantity, m_OldPrice, False, False, mPrice.f_Discount, 0, "", "", False, mPrice.f_Discount2)
                Next

                FocusQuantityGrid()
            End If

        Else
            'nhập bằng barcode
            If txtBarcode.Text = "" Then Exit Function

            Dim m_s_ID As String = txtBarcode.Text
            ' PhantichCan gets the raw text and the quantity. When its result is empty, the raw
            ' text is used as the lookup code.
            m_s_ID = PhantichCan(txtBarcode.Text, m_Quantity)

            If m_s_ID = "" Then
                m_s_ID = txtBarcode.Text
            End If
            Dim s_Temp As String = ""
            Dim m_Product_ID As String = bPro.getCode(m_s_ID, s_Temp)

            ' getCode returning an empty ID means the code is not defined. fShowMess flips on each
            ' failure, so the message box appears only on alternate failures, while every failure
            ' returns False.
            If m_Product_ID = "" Then
                If fShowMess = True Then
                    ShowMsgMultiLang("Mã hàng chưa được định nghĩa!", 1002)
                    txtBarcode.Focus()
                    fShowMess = False
                    Return False
                Else
                    fShowMess = True
                    Return False
                End If
            End If


            Dim mPrice As MProduct = GetPriceLevel(m_Product_ID, m_s_Level_ID, _
                                                                                         ls_s_ObjectGroup_ID, ls_s_Object_ID)
            m_OldPrice = mPrice.m_UnitPrice
            bExistsPriceLevel = mPrice.b_Visible
            AddProduct(m_Product_ID, m_Quantity, m_OldPrice, True, True, mPrice.f_Discount, 0, "", "", False, mPrice.f_Discount2)

        End If

        ' Totals are recomputed once after all lines are added, not per line.
        SubTotal()

        Return True
    End Function

#End Region
    ''' <summary>
    ''' The group dialog opens with its manager toolbar hidden and returns the chosen group ID. The
    ''' combo is reloaded only when that ID is missing from its current table, then selected.
    ''' Cancelling still reloads, to pick up any groups edited in the dialog.
    ''' </summary>
    Private Sub LinkGroupObject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkGroupObject.Click
        Dim frm As New FrmObjectGroup()
        frm.tbManager.Visible = False
        Dim strResult As String = frm.ShowDialog(True)
        If strResult <> "" Then
            Dim dt As DataTable = CType(CboObjectGroup.DataSource, DataTable)
            ' Single quotes are doubled so an ID containing a quote cannot break the
            ' DataTable.Select filter.
            Dim arrDr() As DataRow = dt.Select("s_ID='" & strResult.Replace("'", "''") & "'")

            If arrDr.Length = 0 Then
                LoadObjectGroup()
            End If


            CboObjectGroup.Value = strResult
        Else
            LoadObjectGroup()
        End If
    End Sub

    Private Sub LinkObject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkObject.Click
        Dim frm As New FrmObject()
        Dim strResult As String = frm.ShowDialog(True, 1)
        If strResult <> "" Then
            ' The previous table is kept before rebinding. If the returned ID was already in it,
            ' the value is set directly; otherwise SelectObject handles the new customer.
            Dim dt As DataTable = cboObject.DataSource
            cboObject.DataSource = LoadObject()
            Dim arrDr() As DataRow = dt.Select("s_ID='" & strResult.Trim().Replace("'", "''") & "'")
            If arrDr.Length > 0 Then
                cboObject.Value = strResult
                Exit Sub
            Else
                SelectObject(strResult)
            End If
        Else
            cboObject.DataSource = LoadObject()
        End If
    End Sub
    Private Sub LinkEmployee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkEmployee.Click
        Dim frm As New FrmEmployee
        Dim strResult As String = frm.ShowDialog(True, False)
        If strResult <> "" Then
            FillEmployee(cboEmployee, strResult)
        End If
    End Sub

    ''' <summary>
    ''' Requires a chosen customer, shows the expected column layout, and then adds one line per row
    ''' of the imported sheet, using column 1 as the product code. Any exception is shown as a
    ''' message instead of escaping the handler.
    ''' </summary>
    Private Sub ImportOrderExcel()
        Try
            If cboObject.Value Is Nothing Then
                ShowMsg("Chưa chọn khách hàng", "Thông báo")
                cboObject.Focus()
                Exit Sub
            End If


            Dim strMssgInfo As String = "File import phải có cấu trúc sau:"
            strMssgInfo &= vbCrLf & "Cột 1: Mã hàng"
            strMssgInfo &= vbCrLf & "Cột 2: Tên hàng"
            strMssgInfo &= vbCrLf & "Cột 3: Số lượng"
            strMssgInfo &= vbCrLf & "Cột 4: Đơn giá(Không bắt buộc)"
            strMssgInfo &= vbCrLf & "Cột 5: ĐVT(Không bắt buộc)"
            strMssgInfo &= vbCrLf & "Cột 6: CK%(Không bắt buộc)"
            strMssgInfo &= vbCrLf & "Cột 7: CK Tiền(Không bắt buộc)"
            strMssgInfo &= vbCrLf & "Cột 8: Ghi chú(Không bắt buộc)"

            ShowMsgInfo(strMssgInfo, m_MsgCaption)

            Dim dt As DataTable = ImportExcel()

            If dt Is Nothing Then
                Return
            End If

            ' At least code, name and quantity columns must be present; columns 4 to 8 are read
            ' only when the table has them.
            If dt.Columns.Count < 3 Then
                ShowMsg("File không đúng cấu trúc!", m_MsgCaption)
                Return
            End If
            Dim bCheck As Boolean = True
            ' iRecord starts at 2 and grows by one for every row, including rows skipped for a
            ' blank code, so the first row is reported as row 2.
            Dim iRecord As Integer = 2
            For Each mRow As DataRow In dt.Rows
                Dim s_Barcode As String = mRow.Item(0).ToString()
                If s_Barcode <> "" Then
                    Dim s_Temp As String = ""
                    Dim m_Product_ID As String = bPro.getCode(s_Barcode, s_Temp)
                    ' The first undefined code asks once. Yes clears bCheck so later undefined
                    ' codes are skipped silently; No stops the loop, but rows already added stay
                    ' and SubTotal still runs.
                    If m_Product_ID = "" Then ' Neu khong ton tai ma hang tren file
                        If bCheck Then
                            If ShowMsgYesNo("Mã hàng '" & s_Barcode & "' dòng(" & iRecord.ToString & ") trong file excel chưa được định nghĩa" & vbCrLf & _
                       "Chọn YES để tiếp tục(Bỏ qua dòng không hợp lệ)" & vbCrLf & _
                       "Chọn NO dừng lại để kiểm tra", m_MsgCaption) = Windows.Forms.DialogResult.Yes Then
                                bCheck = False
                            Else : Exit For
                            End If
                        Else : Continue For
                        End If
                    Else
                        'Import
                        Dim m_Quantity As Double = 0
                        If IsDBNull(mRow.Item(2)) = False AndAlso IsNumeric(mRow.Item(2)) Then
                            m_Quantity = CDbl(mRow.Item(2))
                        End If
                        Dim m_Price As Double = -1
                        If dt.Columns.Count > 3 Then
                            If IsDBNull(mRow.Item(3)) = False AndAlso IsNumeric(mRow.Item(3)) Then
                                m_Price = CDbl(mRow.Item(3))
                            End If
                        End If
                        Dim s_DVT As String = ""
                        If dt.Columns.Count > 4 Then
                            s_DVT = mRow.Item(4).ToString()
                        End If
                        Dim m_Dis_Percent As Double = 0
                        If dt.Columns.Count > 5 Then
                            If IsDBNull(mRow.Item(5)) = False AndAlso IsNumeric(mRow.Item(5)) Then
                                m_Dis_Percent = CDbl(mRow.Item(5))
                            End If
                        End If
                        Dim m_Dis_Money As Double = 0
                        If dt.Columns.Count > 6 Then
                            If IsDBNull(mRow.Item(6)) = False AndAlso IsNumeric(mRow.Item(6)) Then
                                m_Dis_Money = CDbl(mRow.Item(6))
                            End If
                        End If
                        Dim s_Memo As String = ""
                        If dt.Columns.Count > 7 Then
                            s_Memo = mRow.Item(7).ToString()
                        End If

                        ' Unlike the grid and barcode paths, the discounts, memo and unit come
                        ' from the file, and the second discount is passed as 0.
                        AddProduct(m_Product_ID, m_Quantity, m_Price, False, False, m_Dis_Percent, m_Dis_Money, s_Memo, s_DVT, True, 0)

                    End If

                End If
                iRecord = iRecord + 1

            Next


            SubTotal()

        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        End Try

    End Sub

End Class
