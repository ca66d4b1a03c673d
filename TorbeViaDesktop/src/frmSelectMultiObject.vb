' A modal picker that lets the user tick several records of one kind (employee, customer,
' supplier, store and so on) in a grid and remembers the last choice in a text file for each kind.
' ShowForm records the kind, file name and caption, then opens the dialog. Load fetches the list
' through getListType and re-ticks the rows whose s_ID appears in the saved file. OK joins the
' ticked rows into a quoted ID list and a list of names, saves the IDs and closes the dialog, so
' ShowForm can return both. Fun and EmployeeSelected must be set before ShowDialog, because Load
' reads them.
Imports TorbeVia.BLL
Imports System.IO
Imports System.Text.UnicodeEncoding
Imports TorbeVia.Model
Imports Infragistics.Win.UltraWinGrid

Public Class frmSelectMultiObject
    ''' <summary>
    ''' Errors raised by this business object are shown to the user through bA__errorRaise.
    ''' </summary>
    Private WithEvents b As New BPublic
    ''' <summary>
    ''' The ObjType from ShowForm, stored as an Integer and passed to getListType when the form
    ''' loads.
    ''' </summary>
    Dim Fun As Integer = 0
    ''' <summary>
    ''' The result of ShowForm. ShowForm clears it and only bntOK_Click sets it, so closing the
    ''' dialog any other way returns an empty string.
    ''' </summary>
    Dim skq As String = ""
    ''' <summary>
    ''' A relative file name, so it is resolved against the process's current directory. Load reads
    ''' it and OK overwrites it.
    ''' </summary>
    Dim EmployeeSelected As String = ""
    Dim sName As String = ""

    Private Sub bA__errorRaise(ByVal messege As String) Handles b._errorRaise
        ShowMsg(messege, "Thông báo")
    End Sub
   
    ''' <summary>
    ''' Blocks in ShowDialog until the form closes. It returns the quoted ID list and passes the
    ''' comma-joined names back through name.
    ''' </summary>
    Public Function ShowForm(FuncID As ObjType, ByRef name As String) As String
        skq = ""
        sName = ""
        Fun = FuncID
        ' Each kind gets its own file, so the saved selections of different kinds never mix.
        Select Case FuncID
            Case ObjType.NV
                EmployeeSelected = "EmpSelected.txt"
                UltraLabel1.Text = "Chọn nhân viên"
            Case ObjType.KH
                EmployeeSelected = "CustomerSelected.txt"
                UltraLabel1.Text = "Chọn khách hàng"
            Case ObjType.NCC
                EmployeeSelected = "SupplierSelected.txt"
                UltraLabel1.Text = "Chọn nhà cung cấp"
            Case ObjType.Nganh
                EmployeeSelected = "BranchSelected.txt"
                UltraLabel1.Text = "Chọn ngành hàng"
            Case ObjType.Nhomhang
                EmployeeSelected = "GroupProductSelected.txt"
                UltraLabel1.Text = "Chọn nhóm hàng"
            Case ObjType.NhomKH
                EmployeeSelected = "GroupObjectSelected.txt"
                UltraLabel1.Text = "Chọn nhóm khách hàng"
            Case ObjType.Khohang
                EmployeeSelected = "StoreSelected.txt"
                UltraLabel1.Text = "Chọn kho hàng"
            Case ObjType.Khuvuc
                EmployeeSelected = "AreaSelected.txt"
                UltraLabel1.Text = "Chọn khu vực"
        End Select

        Me.ShowDialog()
        name = sName
        Return skq
    End Function

    ''' <summary>
    ''' Each value is stored in Fun and sent to getListType to pick which list is loaded.
    ''' </summary>
    Public Enum ObjType
        NV = 1
        KH = 2
        NCC = 3
        Nganh = 4
        Nhomhang = 5
        NhomKH = 6
        Khohang = 7
        Khuvuc = 8
    End Enum

    Private Sub FrmSelectEmployee_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetInfoTitle(Me, "")
        ' The returned table must have the s_ID, IsSelect, ID and Name columns used below.
        Dim dt As DataTable = b.getListType(m_UIDLogin, Fun)
        If dt IsNot Nothing Then
            If File.Exists(EmployeeSelected) Then
                Dim s As String
                s = File.ReadAllText(EmployeeSelected)
                ' The file holds the string saved by the last OK, for example 'K1','K2', which
                ' becomes ('K1','K2') for the DataTable IN filter.
                If s <> "" Then
                    s = "(" & s & ")"
                    Dim dr() As DataRow
                    dr = dt.Select("s_ID" & " IN " & s)
                    For Each drR As DataRow In dr
                        drR("IsSelect") = True
                    Next
                End If
            End If
            ' The grid is bound after the ticks are restored, so it shows them when it first
            ' appears. If dt is Nothing, the grid stays unbound.
            Grid.DataSource = dt
        End If
        AddHandler Grid.KeyDown, AddressOf GridKeyDown2
    End Sub

    ''' <summary>
    ''' Hides every column, then shows only IsSelect, ID and Name at visible positions 0, 1 and 2.
    ''' </summary>
    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        ' Row filters match on any part of the text by default.
        e.Layout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Dim i As Integer = 0
        For i = 0 To e.Layout.Bands(0).Columns.Count - 1
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next
        Dim Vposi As Integer = 0

        e.Layout.Bands(0).Columns("IsSelect").Hidden = False
        e.Layout.Bands(0).Columns("IsSelect").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        e.Layout.Bands(0).Columns("IsSelect").Header.Caption = "Chọn"
        e.Layout.Bands(0).Columns("IsSelect").TabStop = True
        e.Layout.Bands(0).Columns("IsSelect").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("IsSelect").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("IsSelect").Header.VisiblePosition = Vposi
        e.Layout.Bands(0).Columns("IsSelect").Width = 50
        Vposi = Vposi + 1

        e.Layout.Bands(0).Columns("ID").Hidden = False
        e.Layout.Bands(0).Columns("ID").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Bands(0).Columns("ID").Header.Caption = "Mã"
        e.Layout.Bands(0).Columns("ID").TabStop = False
        e.Layout.Bands(0).Columns("ID").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("ID").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("ID").Header.VisiblePosition = Vposi
        e.Layout.Bands(0).Columns("ID").Width = 80
        Vposi = Vposi + 1


        e.Layout.Bands(0).Columns("Name").Hidden = False
        e.Layout.Bands(0).Columns("Name").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Bands(0).Columns("Name").Header.Caption = "Tên"
        e.Layout.Bands(0).Columns("Name").TabStop = False
        e.Layout.Bands(0).Columns("Name").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Name").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Name").Header.VisiblePosition = Vposi
      
        ' Name is the last visible column, so it stretches to fill the remaining width.
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
    End Sub

    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub

    Private Sub bntOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntOK.Click
        ' Commits any checkbox edit still pending in the active cell, so the last click is
        ' counted.
        Grid.UpdateData()
        sName = ""
        Dim s As String = ""
        Dim i As Integer = 0
        For Each row As UltraGridRow In Grid.Rows
            Dim dIs As Boolean = CBool(row.Cells("IsSelect").Value)
            If dIs Then
                If s = "" Then
                    ' Each ID is quoted, so two ticked rows K1 and K2 give 'K1','K2', the format
                    ' Load wraps for its IN filter.
                    s = "'" & row.Cells("s_ID").Value.ToString & "'"
                Else
                    s = s & ",'" & row.Cells("s_ID").Value.ToString & "'"
                End If

                If sName = "" Then
                    ' Names are joined with ", " in grid row order, for example "A, B".
                    sName = row.Cells("name").Value.ToString
                Else
                    sName = sName & ", " & row.Cells("name").Value.ToString
                End If
            End If
            i = i + 1
        Next
        ' Overwrites the file even when nothing is ticked, so an empty selection is remembered as
        ' well.
        File.WriteAllText(EmployeeSelected, s)
        skq = s
        ' Closing the form ends ShowDialog, and ShowForm then returns skq and sName.
        Me.Close()
    End Sub

    Private Sub T_Select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Select.Click
        SelectAll(True)
    End Sub

    Private Sub T_UnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_UnSelect.Click
        SelectAll(False)
    End Sub

    ''' <summary>
    ''' Sets every row's tick, then UpdateData pushes the values to the bound table and the refresh
    ''' redraws the checkboxes.
    ''' </summary>
    Private Sub SelectAll(ByVal v As Boolean)
        For Each row As UltraGridRow In Grid.Rows
            row.Cells("IsSelect").Value = v
        Next
        Grid.UpdateData()
        Grid.Rows.Refresh(RefreshRow.RefreshDisplay)
    End Sub
   
    ''' <summary>
    ''' The link labels and the toolbar items share SelectAll, so both behave the same.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        SelectAll(True)
    End Sub

    Private Sub LinkLabel2_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        SelectAll(False)
    End Sub
End Class
