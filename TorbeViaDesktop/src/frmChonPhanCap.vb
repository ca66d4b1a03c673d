' Lets the user tick branches, then product groups, then products across three linked grids, and
' returns the ticked products as a quoted SQL IN list. Each list comes from its BLL object and is
' pre-ticked from a comma-separated file in the working directory. Ticking a branch narrows the
' group grid through a DataView RowFilter, and ticking a group narrows the product grid the same
' way, so FilterNhom must always run before FilterProduct. OK writes the current ticks back to the
' three files for the next opening.
Imports TorbeVia.BLL
Imports TorbeVia.Ulti

Public Class frmChonPhanCap

    Private WithEvents bNganh As New BBranchProduct
    Private WithEvents bNhom As New BProductGroup
    Private WithEvents bPro As New BProduct
    ''' <summary>
    ''' Result of ShowForm. It is rebuilt only by btnOK, so closing with btnClose returns the empty
    ''' string.
    ''' </summary>
    Dim sSelect As String = ""
    Private fPageLoad As Boolean = False
    ''' <summary>
    ''' These initializers run when the form object is created, before Load, so the saved ticks are
    ''' already read when the grids fill. A missing or unreadable file gives Nothing, and the
    ''' matching Load step then ticks nothing.
    ''' </summary>
    Private tbHisNganh As DataTable = getHis("Nganh.txt")
    Private tbHisNhom As DataTable = getHis("Nhom.txt")
    Private tbHisPro As DataTable = getHis("Product.txt")
    Private fGrid As Boolean = False
    ''' <summary>
    ''' Shared by all three BLL objects. Style 16 shows the message with the critical (stop) icon.
    ''' </summary>
    Private Sub b__errorRaise(ByVal messege As String) Handles bNganh._errorRaise, bNhom._errorRaise, bPro._errorRaise
        MsgBox(messege, 16)
    End Sub
    Public Function ShowForm() As String
        ' ShowDialog blocks until btnOK or btnClose closes the form, so sSelect is final when it
        ' is returned.
        Me.ShowDialog()
        Return sSelect
    End Function
    Private Function getHis(ByVal filename As String) As DataTable
        If IO.File.Exists(filename) Then
            Try
                Dim data As String = IO.File.ReadAllText(filename)
                ' Splits a file such as "B1,B2" into one row per ID in a single s_ID column, so
                ' the Load methods can read it like a grid table.
                Dim data1() As String = data.Split(",")
                Dim tb As New DataTable
                tb.Columns.Add("s_ID")
                For Each item As String In data1
                    tb.Rows.Add(item)
                Next
                Return tb
            Catch ex As Exception

            End Try
        End If
        Return Nothing
    End Function
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub
    Private Sub frmChonPhanCap_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        SetInfoTitle(Me, "")
        ' Order matters: all three tables must be bound before filtering, and groups must be
        ' filtered before products. Any exception silently skips the remaining steps.
        Try
            LoadNganh()
            LoadNhom()
            LoadProduct()
            FilterNhom()
            FilterProduct()
        Catch ex As Exception

        End Try

    End Sub
#Region "Load"
    Private Sub LoadNganh()
        Dim tb As DataTable = bNganh.getList2

        tb.PrimaryKey = New DataColumn() {tb.Columns("s_ID")}

        If tb IsNot Nothing AndAlso tbHisNganh IsNot Nothing Then
            Dim rows() As DataRow
            For Each _r1 As DataRow In tbHisNganh.Rows

                ' Doubling single quotes keeps an ID such as O'Hara valid inside the Select
                ' expression: s_ID='O''Hara'. Only the first matching row is ticked.
                rows = tb.Select("s_ID='" & _r1.Item("s_ID").ToString.Replace("'", "''") & "'")

                If rows.Length > 0 Then
                    rows.First.Item("IsSelect") = True
                End If
            Next
        End If

        ' Binding a DataTable binds its DefaultView, which is why the RowFilter set in FilterNhom
        ' and FilterProduct hides rows from these grids.
        GridNganh.DataSource = tb

    End Sub
    Private Sub LoadNhom()

        Dim tb As DataTable = bNhom.getList2

        tb.PrimaryKey = New DataColumn() {tb.Columns("s_ID")}

        If tb IsNot Nothing AndAlso tbHisNhom IsNot Nothing Then
            Dim rows() As DataRow
            For Each _r1 As DataRow In tbHisNhom.Rows

                rows = tb.Select("s_ID='" & _r1.Item("s_ID").ToString.Replace("'", "''") & "'")

                If rows.Length > 0 Then
                    rows.First.Item("IsSelect") = True
                End If
            Next
        End If


        GridNhom.DataSource = tb

    End Sub

    Private Sub LoadProduct()

        Dim tb As DataTable = bPro.getList2

        tb.PrimaryKey = New DataColumn() {tb.Columns("s_ID")}

        If tb IsNot Nothing AndAlso tbHisPro IsNot Nothing Then
            Dim rows() As DataRow
            For Each _r1 As DataRow In tbHisPro.Rows

                rows = tb.Select("s_ID='" & _r1.Item("s_ID").ToString.Replace("'", "''") & "'")

                If rows.Length > 0 Then
                    rows.First.Item("IsSelect") = True
                End If
            Next
        End If

        GridProduct.DataSource = tb

    End Sub
#End Region
#Region "Filter"
    Private Sub FilterNhom()
        Dim s As String = ""

        ' Collects the ticked branches left visible by the grid's own column filters. With B1 and
        ' B2 ticked, s ends as ('B1','B2') and the filter becomes s_BranchID IN('B1','B2').
        For Each r As Infragistics.Win.UltraWinGrid.UltraGridRow In GridNganh.Rows
            If (Not r.IsFilteredOut) AndAlso (r.Cells("IsSelect").Value) Then
                If s = "" Then
                    s = "('" & r.Cells("s_ID").Value.ToString().Replace("'", "''") & "'"
                Else
                    s += ",'" & r.Cells("s_ID").Value.ToString().Replace("'", "''") & "'"
                End If

            End If
        Next
        If s <> "" Then
            s += ")"
        End If

        Dim tb As DataTable = GridNhom.DataSource
        If tb IsNot Nothing Then
            If s <> "" Then
                tb.DefaultView.RowFilter = "s_BranchID IN" & s
            Else
                ' With no branch ticked, the always-false filter hides every group rather than
                ' showing all of them.
                tb.DefaultView.RowFilter = "1=0"
            End If

        End If
    End Sub
    Private Sub FilterProduct()
        Dim s As String = ""

        ' Reads GridNhom after FilterNhom has narrowed its view, so groups under unticked branches
        ' no longer count toward the product filter.
        For Each r As Infragistics.Win.UltraWinGrid.UltraGridRow In GridNhom.Rows
            If (Not r.IsFilteredOut) AndAlso (r.Cells("IsSelect").Value) Then
                If s = "" Then
                    s = "('" & r.Cells("s_ID").Value.ToString().Replace("'", "''") & "'"
                Else
                    s += ",'" & r.Cells("s_ID").Value.ToString().Replace("'", "''") & "'"
                End If

            End If
        Next
        If s <> "" Then
            s += ")"
        End If

        Dim tb As DataTable = GridProduct.DataSource
        If tb IsNot Nothing Then
            If s <> "" Then
                tb.DefaultView.RowFilter = "s_ProductGroupID IN" & s
            Else
                tb.DefaultView.RowFilter = "1=0"
            End If

        End If
    End Sub
#End Region
#Region "Button"
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Commits any pending cell edits so the IsSelect values read below are current.
        GridNganh.UpdateData()
        GridNhom.UpdateData()
        GridProduct.UpdateData()

        sSelect = ""

        ' Two forms of the same product list are built. sSelect is quoted and escaped for SQL, for
        ' example ('P1','P2'). s_Product is the raw list P1,P2, written to Product.txt.
        Dim s_Product As String = "" 'chon tạm cho thay đổi liền
        'chọn hàng hóa
        For Each R As Infragistics.Win.UltraWinGrid.UltraGridRow In GridProduct.Rows
            ' Only rows still visible are saved. A product ticked earlier but now hidden by an
            ' unticked group is neither returned nor remembered.
            If (Not R.IsFilteredOut) AndAlso (R.Cells("IsSelect").Value) Then
                If sSelect <> "" Then
                    sSelect += ",'" & R.Cells("s_ID").Value.ToString().Replace("'", "''") & "'"

                    s_Product += "," & R.Cells("s_ID").Value
                Else
                    sSelect = "'" & R.Cells("s_ID").Value.ToString().Replace("'", "''") & "'"
                    s_Product = R.Cells("s_ID").Value
                End If
            End If
        Next
        If sSelect <> "" Then
            sSelect = "(" & sSelect & ")"
        End If
        'Chọn nhóm
        Dim sGroup As String = ""
        For Each R As Infragistics.Win.UltraWinGrid.UltraGridRow In GridNhom.Rows
            If (Not R.IsFilteredOut) AndAlso (R.Cells("IsSelect").Value) Then
                If sGroup <> "" Then

                    sGroup += "," & R.Cells("s_ID").Value
                Else

                    sGroup = R.Cells("s_ID").Value
                End If
            End If
        Next

        'chọn ngành
        Dim sCompany As String = ""
        For Each R As Infragistics.Win.UltraWinGrid.UltraGridRow In GridNganh.Rows
            If (Not R.IsFilteredOut) AndAlso (R.Cells("IsSelect").Value) Then
                If sCompany <> "" Then

                    sCompany += "," & R.Cells("s_ID").Value

                Else

                    sCompany = R.Cells("s_ID").Value

                End If
            End If
        Next

        Try
            ' Relative names resolve against the current working directory, the same place getHis
            ' reads from. Write errors are ignored, and the form closes regardless.
            IO.File.WriteAllText("Product.txt", s_Product)
            IO.File.WriteAllText("Nhom.txt", sGroup)
            IO.File.WriteAllText("Nganh.txt", sCompany)
        Catch ex As Exception

        End Try
        Me.Close()
    End Sub
#End Region
#Region "Grid"
    Private Sub GridNganh_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GridNganh.CellChange
        ' Returns early for rows whose index is -1.
        If e.Cell.Row.Index = -1 Then Exit Sub
        ' Commits the edit so that the filters read the new tick state instead of the value from
        ' before the edit.
        e.Cell.Row.Update()
        If e.Cell.Column.Key = "IsSelect" Then
            ' A branch change can hide groups, so products are refiltered as well.
            FilterNhom()
            FilterProduct()
        End If
    End Sub

    Private Sub GridNhom_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GridNhom.CellChange
        If e.Cell.Row.Index = -1 Then Exit Sub
        e.Cell.Row.Update()
        If e.Cell.Column.Key = "IsSelect" Then
            FilterProduct()

        End If
    End Sub

    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridNganh.InitializeLayout, GridNhom.InitializeLayout, GridProduct.InitializeLayout
        e.Layout.Bands(0).Columns("s_ID").Hidden = True
        ' Hides the ID column and applies the stored layout for this form. Setting the IsSelect
        ' click action afterwards keeps that column in cell-select mode whatever the stored layout
        ' sets.
        clsuf.FormatGridFromDB(Me.Name, sender, m_Lang)
        e.Layout.Bands(0).Columns("IsSelect").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
    End Sub
    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridNganh.KeyDown, GridNhom.KeyDown, GridProduct.KeyDown
        If e.Control AndAlso e.KeyCode = Keys.Z Then
            ' Ctrl+Z opens the layout editor for whichever grid has focus. Using disposes the
            ' dialog once it is closed.
            Using frm As New FrmFormatUltraGrid(Me.Name, DirectCast(sender, Infragistics.Win.UltraWinGrid.UltraGrid), m_Lang)
                frm.ShowDialog()
            End Using
        End If
    End Sub
#End Region
    ''' <summary>
    ''' Records which grid opened the shared context menu, so Chontatca knows which grid to change.
    ''' While it is still 0, the menu items do nothing.
    ''' </summary>
    Private iCase As Integer = 0 '1:ngành, 2:nhóm, 3:product
    Private Sub GridNganh_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridNganh.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            iCase = 1
            ctMenu.Show(DirectCast(sender, Control), New Point(e.X, e.Y))
        End If
    End Sub

    Private Sub GridNhom_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridNhom.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            iCase = 2
            ctMenu.Show(DirectCast(sender, Control), New Point(e.X, e.Y))
        End If
    End Sub
    Private Sub Grid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridProduct.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            iCase = 3
            ctMenu.Show(DirectCast(sender, Control), New Point(e.X, e.Y))
        End If
    End Sub
    Private Sub T_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_All.Click
        Chontatca(True)
    End Sub

    Private Sub T_NotAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_NotAll.Click
        Chontatca(False)
    End Sub
    ''' <summary>
    ''' Ticks or unticks every visible row of the grid recorded in iCase, commits the change, then
    ''' refilters only the grids below it. Products have no grid below them, so case 3 refilters
    ''' nothing.
    ''' </summary>
    Private Sub Chontatca(ByVal IsSelect As Boolean)
        Select Case iCase
            Case 1
                For Each R As Infragistics.Win.UltraWinGrid.UltraGridRow In GridNganh.Rows
                    If Not R.IsFilteredOut Then
                        R.Cells("IsSelect").Value = IsSelect
                    End If
                Next
                GridNganh.UpdateData()
                FilterNhom()
                FilterProduct()
            Case 2
                For Each R As Infragistics.Win.UltraWinGrid.UltraGridRow In GridNhom.Rows
                    If Not R.IsFilteredOut Then
                        R.Cells("IsSelect").Value = IsSelect
                    End If
                Next
                GridNhom.UpdateData()
                FilterProduct()
            Case 3
                For Each R As Infragistics.Win.UltraWinGrid.UltraGridRow In GridProduct.Rows
                    If Not R.IsFilteredOut Then
                        R.Cells("IsSelect").Value = IsSelect
                    End If
                Next
                GridProduct.UpdateData()
        End Select
    End Sub
End Class
