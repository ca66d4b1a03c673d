Imports TorbeVia.BLL
Imports TorbeVia.Model
''' <summary>
''' Imports rows from an Excel sheet. ShowDialog(sFunc) picks what the sheet holds and returns True
''' when rows were saved:
''' "Product": code, name, short name, unit, purchase price, sale price, group code;
''' "Object": code, name, address, phone, e-mail, tax code, group code (customers);
''' "EndProduct": end product code, material code, quantity (what an end product is made of).
''' The import stops at the first row that cannot be saved; rows saved before it stay.
''' </summary>
Public Class frmImportDatas
    Inherits System.Windows.Forms.Form
    Private txtPath As New TextBox With {.Width = 420, .ReadOnly = True}
    Private WithEvents btnOpen As New Button With {.Text = "Chọn file..."}
    Private WithEvents btnSave As New Button With {.Text = "Nhập dữ liệu", .AutoSize = True}
    Private WithEvents btnExit As New Button With {.Text = "Đóng"}
    Private Grid As New Infragistics.Win.UltraWinGrid.UltraGrid With {.Dock = DockStyle.Fill, .Name = "Grid"}
    ''' <summary>
    ''' Lowercased selector set by ShowDialog; btnSave and SaveRow branch on it, and any other value
    ''' falls to Case Else.
    ''' </summary>
    Private sFunc As String = ""
    ''' <summary>
    ''' Set once any row is saved and never cleared, so a later run that fails still returns True.
    ''' </summary>
    Private fImported As Boolean = False

    Public Sub New()
        Dim pnl As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 34}
        pnl.Controls.AddRange(New Control() {txtPath, btnOpen, btnSave, btnExit})
        Me.Controls.Add(Grid)
        Me.Controls.Add(pnl)
        Me.Name = "frmImportDatas"
        Me.Text = "NHẬP DỮ LIỆU"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ClientSize = New Size(760, 480)
    End Sub

    Public Overloads Function ShowDialog(ByVal s_Func As String) As Boolean
        ' ToLower makes "Product" and "PRODUCT" match alike; s_Func must not be Nothing, since
        ' ToLower is called on it.
        sFunc = s_Func.ToLower
        ' An unknown kind keeps the generic title, and each row then fails with the
        ' unsupported-type message.
        Select Case sFunc
            Case "product" : Me.Text = "NHẬP DỮ LIỆU HÀNG HÓA"
            Case "object" : Me.Text = "NHẬP DỮ LIỆU KHÁCH HÀNG"
            Case "endproduct" : Me.Text = "NHẬP DỮ LIỆU CẤU TẠO THÀNH PHẨM"
        End Select
        ' The base ShowDialog blocks until the form closes, and only then is fImported read.
        Me.ShowDialog()
        Return fImported
    End Function

    Private Sub btnOpen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOpen.Click
        Using open As New OpenFileDialog With {.Title = "Chọn file dữ liệu", .Filter = "Excel Files(*.xls;*.xlsx)|*.xls;*.xlsx"}
            ' Cancelling keeps the previous path and grid contents.
            If open.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
            txtPath.Text = open.FileName
        End Using
        ' The grid holds the sheet's table, and btnSave reads it back from there.
        Grid.DataSource = clsu.ImportDataFromExcel(txtPath.Text)
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
        ' Nothing here when no file was loaded or the source was not a DataTable.
        Dim dt As DataTable = TryCast(Grid.DataSource, DataTable)
        If dt Is Nothing OrElse dt.Rows.Count = 0 Then
            ShowMsgMultiLang("Không có dữ liệu nhập!", 1299)
            Exit Sub
        End If
        ' Minimum column count: 3 for end products, 7 otherwise. For example, a 5-column product
        ' sheet is refused before any row is saved; extra columns are ignored.
        Dim nCols As Integer = If(sFunc = "endproduct", 3, 7)
        If dt.Columns.Count < nCols Then
            ShowMsg("Cấu trúc file không hợp lệ !", m_MsgCaption)
            Exit Sub
        End If
        Dim n As Integer = 0
        For Each row As DataRow In dt.Rows
            ' Deleted rows and rows with a blank first cell are skipped and not counted, so 10
            ' rows with 2 blank codes save at most 8.
            If row.RowState = DataRowState.Deleted OrElse IsNull(row(0), "").ToString.Trim = "" Then Continue For
            Dim sErr As String = SaveRow(row)
            If sErr <> "" Then
                ' The message shows the failing row's first cell; rows saved before it stay saved.
                ShowMsg(sErr & " (" & row(0).ToString & ")", m_MsgCaption)
                Exit For
            End If
            n += 1
        Next
        ' When the first row fails, n stays 0, so nothing is logged and the grid is kept. After a
        ' partial save the grid is cleared, so the unsaved rows must be reloaded from the file.
        If n > 0 Then
            fImported = True
            ' The log records the title and count, for example "NHẬP DỮ LIỆU HÀNG HÓA: 8".
            UpdateEvent(m_UIDLogin, Me.Text & ": " & n, TypeEvents.Add)
            ShowMsgInfo("Đã nhập " & n & " dòng dữ liệu.", m_MsgCaption)
            Grid.DataSource = Nothing
            txtPath.Text = ""
        End If
    End Sub

    ''' <summary>Saves one sheet row; "" when saved, else what went wrong.</summary>
    Private Function SaveRow(ByVal row As DataRow) As String
        ' Reads cell i as trimmed text, with a null cell read as "".
        Dim s As Func(Of Integer, String) = Function(i) IsNull(row(i), "").ToString.Trim
        Select Case sFunc
            Case "product"
                ' The group code in the seventh column must resolve to a key, otherwise the row is
                ' rejected before any product is built.
                Dim sGroupID As String = New BProductGroup().getID(s(6))
                If sGroupID = "" Then Return "Mã nhóm hàng không hợp lệ"
                Dim m As New MProduct
                m.s_Product_ID = s(0)
                m.s_Name = s(1)
                m.s_SName = s(2)
                m.s_Unit = s(3)
                ' A blank or non-numeric price leaves the model's default value.
                If IsNumeric(s(4)) Then m.m_UnitPurchase = CDec(s(4))
                If IsNumeric(s(5)) Then m.m_UnitPrice = CDec(s(5))
                m.s_ProductGroupID = sGroupID
                ' UPDATEDB gives only True or False, so one message covers a duplicate code and
                ' any other failure.
                If Not New BProduct().UPDATEDB(m, False) Then Return "Mã hàng đã tồn tại hoặc không lưu được"
            Case "object"
                Dim m As New MLS_Objects
                m.s_Object_ID = s(0)
                m.s_Name = s(1)
                m.s_Address = s(2)
                m.s_Phone1 = s(3)
                m.s_Email = s(4)
                m.s_TaxNo = s(5)
                ' Unlike products, the group code is not checked here; whatever getCode returns is
                ' stored, even "".
                m.s_ObjectGroup_ID = New BObjectGroups().getCode(s(6))
                m.b_Customer = True
                m.b_valid = True
                m.s_UserCreate = m_UIDLogin
                m.dt_Create = Now
                If Not New BObject().UPDATEDB(m) Then Return "Mã khách hàng đã tồn tại hoặc không lưu được"
            Case "endproduct"
                Dim b As New BProduct
                Dim m As New MPR_MakeProduct
                ' The first column is the end product and the second the material, and both are
                ' translated to keys.
                m.s_Product_ID = b.getID(s(0))
                m.s_Product_ID_1 = b.getID(s(1))
                If m.s_Product_ID = "" OrElse m.s_Product_ID_1 = "" Then Return "Mã hàng không hợp lệ"
                ' Only IsNumeric is checked, so 0 or a negative quantity passes.
                If Not IsNumeric(s(2)) Then Return "Số lượng không hợp lệ"
                m.f_Qty = CDbl(s(2))
                If Not b.UpdateMake(m) Then Return "Không lưu được"
            Case Else
                Return "Không hỗ trợ nhập loại dữ liệu này"
        End Select
        ' "" tells btnSave that the row was saved.
        Return ""
    End Function

    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnExit.Click
        ' Closing ends ShowDialog, which then returns fImported.
        Me.Close()
    End Sub
End Class
