' Imports customer address rows from an Excel sheet into the object list. The click handler first
' shows the expected seven-column layout, then reads the sheet through ImportExcel. It resolves
' each row's customer code and responsible employee into keys held in two added columns. It passes
' the whole table to cls.ImportAddress and refreshes the list on success.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTabControl
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Data

Partial Public Class FrmObject
    Inherits System.Windows.Forms.Form

#Region "Khai Báo"
#End Region

#Region "Nhập từ file"
    Private Sub T_ImportAddress_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_ImportAddress.Click
        Try
            Dim strMess As String = "File import có cấu trúc như sau:"
            strMess = strMess + vbCrLf + "Cột 1: Mã KH"
            strMess = strMess + vbCrLf + "Cột 2: Tên KH"
            strMess = strMess + vbCrLf + "Cột 3: Địa chỉ"
            strMess = strMess + vbCrLf + "Cột 4: Địa chỉ 2"
            strMess = strMess + vbCrLf + "Cột 5: Điện thoại"
            strMess = strMess + vbCrLf + "Cột 6: Ghi chú"
            strMess = strMess + vbCrLf + "Cột 7: Nhân viên phụ trách"

            ShowMsgInfo(strMess, m_MsgCaption)

            Dim dataTable As DataTable = ImportExcel()
            If dataTable Is Nothing Then Return

            ' Only sheets with fewer than seven columns are rejected; extra columns pass through
            ' unchanged.
            If dataTable.Columns.Count < 7 Then
                ShowMsg("Cấu trúc file excel không hợp lệ", "Thông báo")
                Exit Sub
            End If

            ' These columns carry the resolved keys to cls.ImportAddress alongside the original
            ' cells.
            dataTable.Columns.Add("strObjectKey")
            dataTable.Columns.Add("strEmpKey")

            Dim dtEmp As DataTable = cls.getListEmployee()
            Dim dr As System.Data.DataRow()
            ' navRow is incremented before each row is examined, so the first data row is reported
            ' as row 2.
            Dim navRow As Integer = 1

            For Each oRow As DataRow In dataTable.Rows
                navRow += 1
                Dim strCode As String = oRow(0).ToString
                ' Rows with a blank code are skipped but still counted in navRow.
                If strCode = "" Then Continue For
                Dim strTmp As String = cls.getCode(strCode)
                ' One unknown code aborts the whole import before anything reaches
                ' cls.ImportAddress.
                If strTmp = "" Then
                    ShowMsg("Dòng thứ (" & navRow.ToString & ") trong file excel -> Mã KH(" & strCode & ") chưa được khai báo", "Thông báo")
                    Exit Sub
                End If
                oRow.Item("strObjectKey") = strTmp

                Dim s_Emp As String = oRow(6).ToString
                If s_Emp <> "" Then
                    ' Quotes are doubled for the Select filter syntax. Column 7 may hold either
                    ' the employee ID or the name, and the first match wins. With no match,
                    ' strEmpKey stays unset.
                    dr = dtEmp.Select("s_Employee_ID='" & s_Emp.Replace("'", "''") & "' Or s_Name='" & s_Emp.Replace("'", "''") & "'")
                    If dr.Length > 0 Then
                        oRow.Item("strEmpKey") = dr(0)("s_ID").ToString
                    End If
                End If
            Next

            ' The list is reloaded only when the import reports True.
            If cls.ImportAddress(dataTable) = True Then
                ShowMsgInfo("Đã thực hiện", "Thông báo")
                LoadList("")
            End If

        Catch ex As Exception
            ShowMsg(ex.Message, "Thông báo")
        End Try
    End Sub
#End Region

End Class
