' Provides a form that loads an .xls sheet into a grid, lets the user delete rows from it, and
' then writes the rows as products. The mode comes from the string passed to the constructor and
' is compared in lower case, so "Product" and "product" behave alike. OpenFile fills the grid, the
' right-click menu removes rows, and Save runs CheckOK before writing each remaining row through
' BProduct. Resize shifts controls by the change in size since the last event, measured from the
' baseline that Load records.
Imports TorbeVia.Ulti
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports Infragistics.Win.UltraWinGrid
Imports System.IO
Public Class FrmImportData

#Region "Declaration"
    Private s_Func As String = ""
    ''' <summary>
    ''' Stays False until Load records the starting size, so Resize events raised before then leave
    ''' the controls where they are.
    ''' </summary>
    Private fRe As Boolean = False
    Private dW As Long
    Private dH As Long
#End Region

#Region "Constructor"
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' The sFunc value picks the heading in Load and the column check and save path.
    ''' </summary>
    Public Sub New(ByVal sFunc As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        s_Func = sFunc
    End Sub
#End Region

#Region "Function"

#End Region

#Region "Event"
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ModMain.ClearMemoryUses()
    End Sub

    Private Sub FrmImportData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = ModMain.m_sysColor
        Me.Text = ModMain.Formtitle
        Me.Icon = My.Resources.TorbeVia_logo
        Select Case s_Func.ToLower
            Case "product"
                UltraLabel1.Text = "NHẬP DỮ LIỆU HÀNG HÓA"
            Case "groupproduct"
                UltraLabel1.Text = "NHẬP DỮ LIỆU NHÓM HÀNG"
        End Select
        dW = Me.Width
        dH = Me.Height
        fRe = True
    End Sub

    ''' <summary>
    ''' Controls follow the change in width only. For example, going from 600 to 650 wide moves
    ''' btnExit and Button1 50 pixels right and widens txtPath by 50; dW and dH are then reset, so
    ''' the next event measures from 650.
    ''' </summary>
    Private Sub FrmImportData_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If (fRe) Then
            Dim VLength As Integer
            Dim HLength As Integer
            VLength = Me.Width - dW
            HLength = Me.Height - dH
            btnExit.Left = btnExit.Left + VLength
            txtPath.Width = txtPath.Width + VLength
            Me.Button1.Left = Button1.Left + VLength
            dW = Me.Width
            dH = Me.Height
        End If
    End Sub

    ''' <summary>
    ''' A cancelled dialog, an empty name or a missing file leaves the grid and path untouched.
    ''' </summary>
    Private Sub OpenFile()
        Dim open As OpenFileDialog = New OpenFileDialog
        open.Title = "Chọn file lưu trữ"
        open.Filter = "Excel Files(*.xls)|*.xls"
        open.FilterIndex = 1
        open.FileName = ""
        Dim res As DialogResult = open.ShowDialog
        If (res = Windows.Forms.DialogResult.Cancel) Then Exit Sub
        Dim path As String = open.FileName
        If (path = "") Then
            Exit Sub
        End If
        If (Not File.Exists(path)) Then
            Exit Sub
        End If
        ' The path is shown before the import, so it stays visible even if ImportDataFromExcel
        ' returns Nothing and the grid keeps its old data.
        txtPath.Text = path
        Dim dt As DataTable = clsu.ImportDataFromExcel(path)
        If (dt Is Nothing) Then
            Exit Sub
        End If
        Grid.DataSource = dt
    End Sub
    Private Sub Save()
        If (Grid.DataSource Is Nothing) Then
            ShowMsgMultiLang("Không có dữ liệu nhập!", 1299)
            Exit Sub
        End If
        ' CheckOK returns False when the grid source is not a DataTable or the product sheet does
        ' not have seven columns.
        If (Not CheckOK()) Then Exit Sub
        Dim dt As DataTable = DirectCast(Grid.DataSource, DataTable)
        Dim count As Integer = dt.Rows.Count
        Dim ocount As Integer = 0
        ' Rows removed through the context menu can stay in dt.Rows in the Deleted state, so they
        ' are counted here to tell whether anything is left to save.
        For Each row As DataRow In dt.Rows
            If (row.RowState = DataRowState.Deleted) Then
                ocount += 1
            End If
        Next
        Select Case s_Func.ToLower
            Case "product"
                If (count = ocount) Then
                    ShowMsgMultiLang("Dữ liệu đã bị xóa, chọn lại file nhập dữ liệu!", 1300)
                    Exit Sub
                End If
                Dim saved As System.Collections.Generic.List(Of DataRow) = New System.Collections.Generic.List(Of DataRow)
                For Each row As DataRow In dt.Rows
                    If (row.RowState = DataRowState.Deleted) Then Continue For
                    Dim bP As BProductGroup = New BProductGroup
                    ' Column 6 holds the group key. An empty ID from getID stops the import at
                    ' this row.
                    Dim sGroupID As String = bP.getID(row(6))
                    If (sGroupID = "") Then
                        ' Language 1 uses the inline text; every other language fetches its
                        ' message by id and appends the item in brackets.
                        If (ModMain.m_Lang = 1) Then
                            ModMain.ShowMsg("Mã nhóm của mặt hàng: " & row(1) & " không hợp lệ !", ModMain.m_MsgCaption)
                        Else
                            ModMain.ShowMsg(ModMain.clsLang.getLang(ModMain.m_Lang, 1304) & "(" & row(1) & ")", ModMain.m_MsgCaption)
                        End If
                        ' Earlier rows in this loop have already been passed to UPDATEDB, and
                        ' nothing here undoes them; they leave the grid, so a second Save skips them.
                        RemoveRows(saved)
                        Exit Sub
                    End If
                    Dim b As BProduct = New BProduct
                    Dim m As MProduct = New MProduct
                    ' Price columns that are not numeric leave the model's default price.
                    If IsNumeric(row(5)) Then m.m_UnitPrice = CDec(row(5))
                    If IsNumeric(row(4)) Then m.m_UnitPurchase = CDec(row(4))
                    ' Column mapping: 0 product id, 1 name, 2 short name, 3 unit, 4 purchase
                    ' price, 5 selling price.
                    m.s_Product_ID = row(0)
                    m.s_SName = row(2)
                    m.s_Name = row(1)
                    m.s_Unit = row(3)
                    m.s_ProductGroupID = sGroupID
                    m.b_IsMaterial = True
                    ' A False result is reported as a product code that already exists, and the
                    ' import stops at this row.
                    If Not b.UPDATEDB(m, False) Then
                        If (ModMain.m_Lang = 1) Then
                            ModMain.ShowMsg("Mặt hàng: " & row(1) & " có mã là " & row(0) & " đã tồn tại !", ModMain.m_MsgCaption)
                        Else
                            ModMain.ShowMsg(ModMain.clsLang.getLang(ModMain.m_Lang, 227) & "(" & row(0) & ")", ModMain.m_MsgCaption)
                        End If
                        RemoveRows(saved)
                        Exit Sub
                    End If
                    ' Each row that has been written is tracked so RemoveRows can take it out of
                    ' the grid if a later row fails.
                    saved.Add(row)
                Next
                ModMain.ShowMsgInfoMultiLang("Đã nhập dữ liệu thành công!", 1302)
                ' On success the grid and path are cleared, so the same file has to be chosen
                ' again before another import.
                Grid.DataSource = Nothing
                txtPath.Text = ""
            Case "groupproduct"
            Case Else

        End Select

        
    End Sub
    ''' <summary>
    ''' Marks each given row deleted. Save's row loops skip rows in that state.
    ''' </summary>
    Private Sub RemoveRows(ByVal rows As System.Collections.Generic.List(Of DataRow))
        For Each r As DataRow In rows
            r.Delete()
        Next
    End Sub
    Private Function CheckOK() As Boolean
        Dim dt As DataTable = DirectCast(Grid.DataSource, DataTable)
        If (dt Is Nothing) Then
            ' Exit Function returns the Boolean default, False.
            Exit Function
        End If
        Select Case s_Func.ToLower
            Case "product"
                ' The product import reads columns by position 0 to 6, so any other column count
                ' is rejected before anything is written.
                If (dt.Columns.Count <> 7) Then
                    MessageBox.Show("Cấu trúc fiel không hợp lệ !", "Thông báo", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If
            Case "groupproduct"
            Case Else
        End Select
        Return True
    End Function
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        OpenFile()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Save()
    End Sub

    Private Sub Grid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grid.MouseDown
        ' The delete item is shown on right-click only when a data row with a non-negative index
        ' is active.
        If (e.Button <> Windows.Forms.MouseButtons.Right) Then Return
        Dim activeRow As UltraGridRow = Grid.ActiveRow
        If (activeRow Is Nothing) Then
            T_DEL.Visible = False
        ElseIf (activeRow.Index = -1) Then
            T_DEL.Visible = False
        Else
            T_DEL.Visible = True
        End If
    End Sub

    Private Sub T_DEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_DEL.Click
        Dim activeRow As UltraGridRow = Grid.ActiveRow
        If (activeRow Is Nothing) Then
        ElseIf (activeRow.Index = -1) Then
            Exit Sub
        Else
            ' Passing False deletes the row without a confirmation prompt. The row then counts as
            ' Deleted in Save.
            activeRow.Delete(False)
        End If
    End Sub

    Private Sub Grid_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        ' Alternate rows use the same colour as the form background set in Load.
        Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = ModMain.m_sysColor
    End Sub
#End Region

End Class
