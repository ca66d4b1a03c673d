' Lets a product list form hand its grid selection to other documents, print barcodes and
' secondary labels, sync products with a central server, and bulk-update product fields from
' Excel. The quote, purchase order, sales order and transfer handlers share one pattern. Each
' checks the user's rights for a function number, then builds the target form and feeds it the
' chosen products. The same Grid, its DataTable source and the shared cls business object back
' most handlers. Each import handler first shows the expected file layout, then reads the Excel
' file, checks it and passes the whole table to UpdateInfo.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports System.Data
Imports Infragistics.Win.UltraWinToolbars
Imports TorbeVia.Barcode

Partial Public Class FrmProduct
    Inherits System.Windows.Forms.Form

#Region "System Menu"


#End Region

#Region "Context Menu"

#End Region

#Region "Variable Declare"


#End Region

#Region "Util"
    ''' <summary>Bao gia hang hoa</summary>
    ''' <remarks>Bao gia</remarks>

    Private Sub T_Baogia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Baogia.Click
        ' Both the R and A flags of the right must be true; a false flag on either shows the same
        ' refusal message and nothing is opened.
        Dim oFun As MFuncRight = getPermitFunc(m_UIDLogin, 28)

        If oFun.R = False Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If
        If oFun.A = False Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If
        Dim frmN As New FrmNewQuote
        frmN.PageLoad()
        Dim row As UltraGridRow
        ' With zero or one selected row, the grid's ActiveRow is used, not the selected row. With
        ' two or more, every selected row is added, each with quantity 1.
        If Grid.Selected.Rows Is Nothing OrElse Grid.Selected.Rows.Count = 0 OrElse Grid.Selected.Rows.Count = 1 Then
            row = Grid.ActiveRow
            ' An Index of -1 means the active row is not a data row, so the handler stops here,
            ' after the quote form has been created and loaded but before it is shown.
            If row Is Nothing OrElse row.Index = -1 Then
                Exit Sub
            End If
            frmN.AddProduct(row.Cells("s_ID").Value, 1, -1, False, False, True, 0, 0, "", "", False, 0)
        Else
            Dim rowE As UltraGridRow
            For Each rowE In Grid.Selected.Rows
                frmN.AddProduct(rowE.Cells("s_ID").Value, 1, -1, False, False, True, 0, 0, "", "", False, 0)
            Next
        End If
        ' Recalculates the form's totals once, after all products are added, so each AddProduct
        ' call does not need its own total.
        frmN.SubTotal()
        frmN.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same flow as T_Baogia but checks function 29 and fills a purchase order form, whose
    ''' AddProduct takes one fewer argument.
    ''' </summary>
    Private Sub T_DatBanHang_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_DatBanHang.Click
        Dim oFun As MFuncRight = getPermitFunc(m_UIDLogin, 29)

        If oFun.R = False Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If
        If oFun.A = False Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If
        ' PageLoad is called before any product is added, so the form is initialised before it
        ' receives rows.
        Dim frmN As New FrmNewPurchaseOrder
        frmN.PageLoad()
        Dim row As UltraGridRow

        If Grid.Selected.Rows Is Nothing OrElse Grid.Selected.Rows.Count = 0 OrElse Grid.Selected.Rows.Count = 1 Then
            row = Grid.ActiveRow
            If row Is Nothing OrElse row.Index = -1 Then
                Exit Sub
            End If
            frmN.AddProduct(row.Cells("s_ID").Value, 1, -1, False, False, 0, 0, "", "", False, 0)
        Else
            Dim rowE As UltraGridRow
            For Each rowE In Grid.Selected.Rows
                frmN.AddProduct(rowE.Cells("s_ID").Value, 1, -1, False, False, 0, 0, "", "", False, 0)
            Next
        End If
        frmN.SubTotal()
        frmN.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same flow again with function 30 and a sales order form. Its AddProduct takes an empty
    ''' string as the second argument, and SubTotal is called with True.
    ''' </summary>
    Private Sub T_XuatBan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_XuatBan.Click
        Dim oFun As MFuncRight = getPermitFunc(m_UIDLogin, 30)

        If oFun.R = False Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If
        If oFun.A = False Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If
        Dim frmN As New FrmNewOrder
        frmN.PageLoad()
        Dim row As UltraGridRow

        If Grid.Selected.Rows Is Nothing OrElse Grid.Selected.Rows.Count = 0 OrElse Grid.Selected.Rows.Count = 1 Then
            row = Grid.ActiveRow
            If row Is Nothing OrElse row.Index = -1 Then
                Exit Sub
            End If
            frmN.AddProduct(row.Cells("s_ID").Value, "", 1, -1, False, False, 0, 0, "", False, 0)
        Else
            Dim rowE As UltraGridRow
            For Each rowE In Grid.Selected.Rows
                frmN.AddProduct(rowE.Cells("s_ID").Value, "", 1, -1, False, False, 0, 0, "", False, 0)
            Next
        End If
        frmN.SubTotal(True)
        frmN.ShowDialog()
    End Sub

    ''' <summary>
    ''' Unlike the other three, the transfer form gets no PageLoad or SubTotal call and receives the
    ''' whole grid row rather than just its s_ID value.
    ''' </summary>
    Private Sub T_ChuyenKho_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_ChuyenKho.Click
        Dim oFun As MFuncRight = getPermitFunc(m_UIDLogin, 40)

        If oFun.R = False Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If
        If oFun.A = False Then
            ShowMsg(m_MsgNotPermitUseThisFun, m_MsgCaption)
            Exit Sub
        End If
        Dim frmN As New FrmNewTransfer
        Dim row As UltraGridRow
        If Grid.Selected.Rows Is Nothing OrElse Grid.Selected.Rows.Count = 0 OrElse Grid.Selected.Rows.Count = 1 Then
            row = Grid.ActiveRow
            If row Is Nothing OrElse row.Index = -1 Then
                Exit Sub
            End If
            frmN.AddProductFromListProduct(row)
        Else
            Dim rowE As UltraGridRow
            For Each rowE In Grid.Selected.Rows
                frmN.AddProductFromListProduct(rowE)
            Next
        End If
        frmN.ShowDialog()
    End Sub

    Private Sub T_SelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_SelectAll.Click
        SelectAll(Grid)
    End Sub

#End Region

#Region "Refresh"
    ''' <summary>
    ''' Reloads the grid with an empty argument to LoadList; other handlers reuse this after a
    ''' change.
    ''' </summary>
    Private Sub T_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Refresh.Click
        LoadList("")
    End Sub
#End Region

#Region "Update Image"
    Private Sub T_UpdateImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_UpdateImage.Click
        UpdateImage()
    End Sub

#End Region

#Region "System Menu"

    ''' <summary>
    ''' Routes toolbar keys to the matching buttons through PerformClick, so the buttons' own
    ''' handlers run. Unknown keys are ignored.
    ''' </summary>
    Private Sub tbManager_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbManager.ToolClick
        Select Case e.Tool.Key
            Case "btnAdd"
                T_Add.PerformClick()
            Case "btnEdit"
                T_Edit.PerformClick()
            Case "btnDel"
                T_DEL.PerformClick()
            Case "btnView"
                T_View.PerformClick()
            Case "btnPrintBarcode"
                PrintBarcode()
            Case "btnPrintTemp"
                PrintTemp()
        End Select

    End Sub
#Region "Print Barcode"
    ''' <summary>
    ''' Builds one barcode row per selected product with up to three caption texts. The configured
    ''' column names choose which cell each caption comes from.
    ''' </summary>
    Private Sub PrintBarcode()
        If (Grid.Selected.Rows.Count = 0) Then
            ShowMsgMultiLang("Chưa chọn mặt hàng in mã vạch !", 989)
            Exit Sub
        End If
        Dim _Col1 As String = ""
        Dim _Col2 As String = ""
        Dim _Col3 As String = ""
        ' Fills the three column names from configuration. Any that are not configured stay empty,
        ' and the matching caption is skipped.
        ColPrintBar(_Col1, _Col2, _Col3)
        Dim col As String = ""
        ' Example: configured columns MaNCC and s_Name give "MaNCC,s_Name," with a trailing comma
        ' for the empty third slot. This string is passed to the barcode form.
        col = _Col1 & "," & _Col2 & "," & _Col3
        Dim dt_SourBar As DataTable = CType(Grid.DataSource, DataTable)
        Dim dt As DataTable = createTableBarcode()

        Dim row As UltraGridRow
        For Each row In Grid.Selected.Rows
            Dim str1 As String = ""
            Dim str2 As String = ""
            Dim str3 As String = ""

            If _Col1 <> "" Then
                ' Names are matched case-insensitively. s_Import_ID leaves the caption empty. Both
                ' dt_ImportDate and dt_Create read the dt_Create cell, formatted as
                ' day/month/year.
                Select Case _Col1.ToLower
                    Case "s_Import_ID".ToLower
                    Case "MaNCC".ToLower
                        str1 = row.Cells("MaNCC").Value.ToString
                    Case "dt_ImportDate".ToLower
                        str1 = Format(row.Cells("dt_Create").Value, "dd/MM/yyyy")
                    Case "dt_Create".ToLower
                        str1 = Format(row.Cells("dt_Create").Value, "dd/MM/yyyy")
                    Case Else
                        ' Other names are read only if the grid's DataTable has such a column, so
                        ' a configured name absent from the product list gives an empty caption
                        ' instead of a cell lookup on a missing key.
                        If dt_SourBar.Columns.Contains(_Col1) Then
                            str1 = row.Cells(_Col1).Value.ToString
                        End If
                End Select
            End If

            If _Col2 <> "" Then
                Select Case _Col2.ToLower
                    Case "s_Import_ID".ToLower
                    Case "MaNCC".ToLower
                        str2 = row.Cells("MaNCC").Value.ToString
                    Case "dt_ImportDate".ToLower
                        str2 = Format(row.Cells("dt_Create").Value, "dd/MM/yyyy")
                    Case "dt_Create".ToLower
                        str2 = Format(row.Cells("dt_Create").Value, "dd/MM/yyyy")
                    Case Else
                        If dt_SourBar.Columns.Contains(_Col2) Then
                            str2 = row.Cells(_Col2).Value.ToString
                        End If
                End Select
            End If
            If _Col3 <> "" Then
                Select Case _Col3.ToLower
                    Case "s_Import_ID".ToLower
                    Case "MaNCC".ToLower
                        str3 = row.Cells("MaNCC").Value.ToString
                    Case "dt_ImportDate".ToLower
                        str3 = Format(row.Cells("dt_Create").Value, "dd/MM/yyyy")
                    Case "dt_Create".ToLower
                        str3 = Format(row.Cells("dt_Create").Value, "dd/MM/yyyy")
                    Case Else
                        If dt_SourBar.Columns.Contains(_Col3) Then
                            str3 = row.Cells(_Col3).Value.ToString
                        End If
                End Select
            End If

            ' Each selected product is added with a count of 1.
            FillStrucBarcode(dt, row.Cells("s_ID").Value.ToString, 1, str1, str2, str3)
        Next
        Dim obj As New TorbeVia.Barcode.Form1
        ' The barcode form receives the built rows, the full product table and the column list.
        obj.ShowForm(dt, CType(Grid.DataSource, DataTable), col)
    End Sub

    ''' <summary>
    ''' Copies the ID of the first up to three configuration rows into the ByRef arguments in order.
    ''' Extra rows are ignored. A null ID becomes an empty string, and a missing or empty table
    ''' leaves all three unchanged.
    ''' </summary>
    Private Sub ColPrintBar(ByRef i As String, ByRef ii As String, ByRef iii As String)
        Dim cls As New B_ConfigProgram
        Dim dt As DataTable = cls.getCol_Bar()
        If dt Is Nothing Then
            Exit Sub
        End If
        If dt.Rows.Count <= 0 Then
            Exit Sub
        End If
        If dt.Rows.Count = 1 Then
            i = IsNull(dt.Rows(0).Item("ID"), "")
        ElseIf dt.Rows.Count = 2 Then
            i = IsNull(dt.Rows(0).Item("ID"), "")
            ii = IsNull(dt.Rows(1).Item("ID"), "")
        Else
            i = IsNull(dt.Rows(0).Item("ID"), "")
            ii = IsNull(dt.Rows(1).Item("ID"), "")
            iii = IsNull(dt.Rows(2).Item("ID"), "")
        End If

    End Sub
#End Region

#Region "Print Template"
    ''' <summary>
    ''' Builds one label row per selected product, all with the same user-entered count, and opens
    ''' the label print form.
    ''' </summary>
    Private Sub PrintTemp()
        If Grid.Selected.Rows.Count = 0 Then
            ShowMsgMultiLang("Chưa chọn mặt hàng in tem phụ !", 990)
            Exit Sub
        End If
        ' The input box defaults to 1. Cancel returns an empty string, which fails IsNumeric and
        ' ends the method without a message.
        Dim sQty As String = InputBox(clsLang.getLang(m_Lang, 991), m_MsgCaption, 1) 'had multi lang
        If (Not IsNumeric(sQty)) Then
            Exit Sub
        End If
        ' A zero or negative count gets a message. Every selected product gets the same count, and the count
        ' is also passed to the print form on its own.
        If CDbl(sQty) <= 0 Then
            ShowMsgMultiLang("Số lượng in tem không hợp lệ !", 992)
            Exit Sub
        End If
        Dim dtTemp As DataTable = createTableTemp()
        For i As Integer = 0 To Grid.Selected.Rows.Count - 1
            Dim drTemp As DataRow = dtTemp.NewRow
            ' Null cells become empty strings, so the label table never holds DBNull for these
            ' three fields.
            Dim ProductID As String = IsNull(Grid.Selected.Rows(i).Cells("s_Product_ID").Value, "")
            Dim Name As String = IsNull(Grid.Selected.Rows(i).Cells("s_Name").Value, "")
            Dim Note As String = IsNull(Grid.Selected.Rows(i).Cells("s_NoteTemp").Value, "")

            drTemp("ProductID") = ProductID
            drTemp("ProductName") = Name
            drTemp("NoteTemp") = Note
            drTemp("Qty") = CDbl(sQty)
            dtTemp.Rows.Add(drTemp)
        Next
        Dim objTemp As New FrmSecTemp
        objTemp.ShowDialog(True, dtTemp, CDbl(sQty), CType(Grid.DataSource, DataTable))
    End Sub

    ''' <summary>
    ''' The column names here must match the keys written in PrintTemp, and Qty is a Double to hold
    ''' the CDbl value.
    ''' </summary>
    Private Function createTableTemp() As DataTable
        Dim dtTemp As New DataTable
        dtTemp = New DataTable
        dtTemp.Columns.Add("ProductID", GetType(System.String))
        dtTemp.Columns.Add("ProductName", GetType(System.String))
        dtTemp.Columns.Add("NoteTemp", GetType(System.String))
        dtTemp.Columns.Add("Qty", GetType(System.Double))
        Return dtTemp
    End Function
#End Region

#End Region

#Region "Up Down HQ"
    ''' <summary>
    ''' Returns True without any transfer when sending to the central server is off, so the caller
    ''' reports success in that case too.
    ''' </summary>
    Private Function DownLoadHQ() As Boolean
        If m_isSendHQ Then
            ' The upload client is created on first use from the connection settings, then kept
            ' and shared with UpLoadHQ.
            If clsUploadHQ Is Nothing Then clsUploadHQ = New TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
            Dim bRet As Boolean = clsUploadHQ.DownloadProduct("")
            Return bRet
        Else
            Return True
        End If
    End Function

    Private Sub bntDownloadHQ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntDownloadHQ.Click
        If DownLoadHQ() Then
            ShowMsgInfoMultiLang("Dữ liệu đã được download", 834)
        Else
            ShowMsgMultiLang("Download không thành công !", 993)
        End If
        ' The list is reloaded whether the download succeeded or failed.
        LoadList("")
    End Sub

    ''' <summary>
    ''' Returns True when sending is off. When sending is on but uploading is not allowed, it shows
    ''' a message and returns False before any client is created.
    ''' </summary>
    Private Function UpLoadHQ() As Boolean
        Dim bRet As Boolean = True
        If m_isSendHQ Then
            If Not m_Upload2HQ Then
                ShowMsgMultiLang("Không cho phép cập nhật hàng hóa lên trung tâm!", 994)
                Return False
            End If
            If clsUploadHQ Is Nothing Then clsUploadHQ = New TransHQ.ClsUpload(m_Srv, m_UID, m_PWD, m_DB)
            bRet = clsUploadHQ.UploadProduct(Nothing, "")
            If bRet Then
                ' The download table is written only after a successful upload.
                insertTblDownload()
            End If
        End If
        Return bRet
    End Function
    Private Sub bntUploadHQ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntUploadHQ.Click
        ' Only success shows a message here; a failed upload returns False and nothing further is
        ' shown by this handler.
        If UpLoadHQ() Then
            ShowMsgInfoMultiLang("Dữ liệu đã được download", 834)
        End If
    End Sub
#End Region

#Region "Filter"
    Private Sub cboStatus_ToolValueChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolEventArgs) Handles cboStatus.ToolValueChanged
        FilterVisible()
    End Sub

#End Region

    Private Sub T_UpdateCode2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_UpdateCode2.Click
        ' On success the grid is reloaded through the Refresh button; on failure nothing is shown.
        If cls.UpdateProID2 Then
            ShowMsgInfo("Đã thực hiện!", m_MsgCaption)
            T_Refresh.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' In selection mode the double-clicked row's s_ID is stored in sSelect and the form closes, so
    ''' the caller can read it. Otherwise the row opens in view mode.
    ''' </summary>
    Private Sub Grid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles Grid.DoubleClickRow
        Dim row As UltraGridRow = Grid.ActiveRow
        If row Is Nothing OrElse row.Index = -1 Then
            Exit Sub
        End If
        If fSelect Then
            sSelect = row.Cells("s_ID").Value
            Me.Close()
        Else
            T_View.PerformClick()
        End If
    End Sub

#Region "Update Data"
    ''' <summary>
    ''' Checks the old-code/new-code file before any update. It stops at the first problem and names
    ''' the Excel row. The checks cover a repeated new code, a missing new code and a new code that
    ''' already exists.
    ''' </summary>
    Private Sub T_ChangeCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_ChangeCode.Click
        Try
            Dim mess As String
            mess = "File import có cấu trúc như sau:"
            mess &= vbCrLf & "Cột 1: Mã cũ"
            mess &= vbCrLf & "Cột 2: Mã mới"
            ShowMsgInfo(mess, m_MsgCaption)
            Dim ds As DataTable = ImportExcel()
            If ds Is Nothing Then Exit Sub
            If ds.Columns.Count < 2 Then
                ShowMsg("Cấu trúc file excel không hợp lệ", "Thông báo")
                Exit Sub
            End If

            Dim dt As DataTable = cls.getListCode()
            Dim dr() As DataRow = Nothing
            ' Starts at 2 so the first data row is reported as file row 2. Deleted rows are
            ' skipped before the increment, so they do not advance the count.
            Dim iRow As Integer = 2
            ' Holds each new code accepted so far; finding the next new code here means the file
            ' repeats it.
            Dim dtCheck As New DataTable
            dtCheck.Columns.Add("ID")
            For Each row As DataRow In ds.Rows
                If row.RowState = DataRowState.Deleted Then Continue For
                Dim c1, c2 As String
                c1 = row(0).ToString
                c2 = row(1).ToString
                dr = dtCheck.Select("ID='" & c2.Replace("'", "''") & "'")
                If dr.Length > 0 Then
                    ShowMsg("Dòng thứ (" & iRow & ") trong file excel -> Mã '" & c2 & "' bị trùng lặp", "Thông báo")
                    Exit Sub
                End If

                ' Rows with an empty old code skip every check and are not recorded in dtCheck.
                If c1 <> "" Then
                    If c2 = "" Then
                        ShowMsg("Dòng thứ (" & iRow & ") trong file excel -> Chưa nhập mã mới", "Thông báo")
                        Exit Sub
                    End If
                    ' The existence check runs only when the codes differ ignoring case. Example:
                    ' ABC to abc only changes case and is not rejected for existing, since the
                    ' product's own code would match.
                    If c1.ToLower <> c2.ToLower Then
                        'kiem tra ton tai
                        dr = dt.Select("s_Product_ID='" & c2.Replace("'", "''") & "'")
                        If dr.Length > 0 Then
                            ShowMsg("Dòng thứ (" & iRow & ") trong file excel -> Mã '" & c2 & "' đã tồn tại", "Thông báo")
                            Exit Sub
                        End If
                    End If
                    dtCheck.Rows.Add(c2)
                End If
                iRow += 1
            Next

            ' The whole imported table is passed, including rows skipped by the checks.
            ' UpdateInfo's second argument names the product field to set.
            If cls.UpdateInfo(ds, "s_Product_ID") Then
                ShowMsgInfo("Thực hiện xong", m_MsgCaption)
                LoadList("")
            End If
        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        End Try
    End Sub

    ''' <summary>
    ''' Same import flow as T_ChangeCode but with no per-row checks. Only the column count is tested
    ''' before the names are updated.
    ''' </summary>
    Private Sub T_ChangeName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_ChangeName.Click
        Try
            Dim mess As String
            mess = "File import có cấu trúc như sau:"
            mess &= vbCrLf & "Cột 1: Mã hàng"
            mess &= vbCrLf & "Cột 2: Tên hàng"
            ShowMsgInfo(mess, m_MsgCaption)
            Dim ds As DataTable = ImportExcel()
            If ds Is Nothing Then Exit Sub
            If ds.Columns.Count < 2 Then
                ShowMsg("Cấu trúc file excel không hợp lệ", "Thông báo")
                Exit Sub
            End If
            If cls.UpdateInfo(ds, "s_Name") Then
                ShowMsgInfo("Thực hiện xong", m_MsgCaption)
                LoadList("")
            End If
        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        End Try
    End Sub

    ''' <summary>
    ''' Same flow; the second column is written to m_UnitPurchase without checks on its values here.
    ''' </summary>
    Private Sub T_ChangePurchase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_ChangePurchase.Click
        Try
            Dim mess As String
            mess = "File import có cấu trúc như sau:"
            mess &= vbCrLf & "Cột 1: Mã hàng"
            mess &= vbCrLf & "Cột 2: Giá mua"
            ShowMsgInfo(mess, m_MsgCaption)
            Dim ds As DataTable = ImportExcel()
            If ds Is Nothing Then Exit Sub
            If ds.Columns.Count < 2 Then
                ShowMsg("Cấu trúc file excel không hợp lệ", "Thông báo")
                Exit Sub
            End If
            If cls.UpdateInfo(ds, "m_UnitPurchase") Then
                ShowMsgInfo("Thực hiện xong", m_MsgCaption)
                LoadList("")
            End If
        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        End Try
    End Sub

    ''' <summary>
    ''' Same flow; the second column is written to m_UnitPrice. Any exception from the import or
    ''' update is shown as a message.
    ''' </summary>
    Private Sub T_ChangePrice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_ChangePrice.Click
        Try
            Dim mess As String
            mess = "File import có cấu trúc như sau:"
            mess &= vbCrLf & "Cột 1: Mã hàng"
            mess &= vbCrLf & "Cột 2: Giá bán"
            ShowMsgInfo(mess, m_MsgCaption)

            Dim ds As DataTable = ImportExcel()
            If ds Is Nothing Then Exit Sub

            If ds.Columns.Count < 2 Then
                ShowMsg("Cấu trúc file excel không hợp lệ", "Thông báo")
                Exit Sub
            End If
            If cls.UpdateInfo(ds, "m_UnitPrice") Then
                ShowMsgInfo("Thực hiện xong", m_MsgCaption)
                LoadList("")
            End If
        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        End Try
    End Sub

#End Region

End Class
