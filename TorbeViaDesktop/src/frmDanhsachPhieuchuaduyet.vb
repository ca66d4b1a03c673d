' This form lists vouchers of eight kinds, each in its own grid and tab, and approves the rows the
' user ticks in one action. Data arrives as a DataSet, either passed to ShowForm before the form
' loads or fetched from bPL during load. loadList binds each non-empty table to its grid and hides
' the tabs of empty ones. The link labels set or clear IsSelect, and Button1 sends every ticked
' row to the matching business object's UpdateDuyet, stopping at the first failure. Errors raised
' by all nine business objects go to one shared message handler.
Imports TorbeVia.Model
Imports TorbeVia.BLL
Imports TorbeVia.Ulti
Public Class frmDanhsachPhieuchuaduyet
    Private WithEvents bPL As New BPublic
    Private WithEvents bImport As New BImports
    Private WithEvents bOrdReturn As New BOrderReturns
    Private WithEvents bOrd As New BOrder
    Private WithEvents bImpReturn As New BImportReturns
    Private WithEvents bImpOther As New BOtherImport
    Private WithEvents bOrdOther As New BOtherOrder
    Private WithEvents bInc As New BIncome
    Private WithEvents bOutc As New BOutcome
    ''' <summary>
    ''' Shared by every method here: it stays Nothing until ShowForm or frm_Load fills it, and each
    ''' method checks it before touching the tables.
    ''' </summary>
    Private dsData As DataSet = Nothing
    ''' <summary>
    ''' One handler serves the error events of all nine business objects, so any failure they report
    ''' reaches the user the same way.
    ''' </summary>
    Private Sub bPL__errorRaise(ByVal messege As String) Handles bPL._errorRaise, bImpOther._errorRaise, bOrdOther._errorRaise, bImpReturn._errorRaise, bOrd._errorRaise, bImport._errorRaise, bInc._errorRaise, bOutc._errorRaise, bOrdReturn._errorRaise
        ShowMsgInfo(messege, m_MsgCaption)
    End Sub
    ''' <summary>
    ''' Only stores the DataSet and shows nothing. The grids are bound in frm_Load, so a DataSet
    ''' supplied after load is not displayed unless loadList is called again.
    ''' </summary>
    Public Sub ShowForm(ByVal dsInfo As DataSet)
        dsData = dsInfo
    End Sub
    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub
    ''' <summary>
    ''' Shared by all eight grids, so every bound table must have s_ID and IsSelect columns;
    ''' otherwise the column lookups fail. AllowUpdate lets the IsSelect checkbox be edited, and
    ''' FormatGridFromDB then applies the stored layout for this form and language.
    ''' </summary>
    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridNhaptra.InitializeLayout, Gridxuatkhac.InitializeLayout, GridNhapkhac.InitializeLayout, GridPhieuxuat.InitializeLayout, GridPhieunhap.InitializeLayout, GridXuattra.InitializeLayout, Gridphieuthu.InitializeLayout, Gridphieuchi.InitializeLayout
        e.Layout.Bands(0).Columns("s_ID").Hidden = True
        e.Layout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("IsSelect").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        clsuf.FormatGridFromDB(Me.Name, sender, m_Lang)
    End Sub
    ''' <summary>
    ''' Ctrl+Z opens the layout dialog for whichever grid has focus, since sender is that grid.
    ''' </summary>
    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridNhaptra.KeyDown, Gridxuatkhac.KeyDown, GridNhapkhac.KeyDown, GridPhieuxuat.KeyDown, GridPhieunhap.KeyDown, GridXuattra.KeyDown, Gridphieuthu.KeyDown, Gridphieuchi.KeyDown
        If e.Control = True AndAlso e.KeyCode = Keys.Z Then
            Dim fm As New FrmFormatUltraGrid(Me.Name, CType(sender, Infragistics.Win.UltraWinGrid.UltraGrid), m_Lang)
            fm.ShowDialog()
        End If
    End Sub
    Private Sub frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        SetInfoTitle(Me, "Danh sách phiếu chưa duyệt")
        ' Fetches the list only when ShowForm supplied nothing, so a caller's DataSet takes
        ' precedence.
        If dsData Is Nothing Then dsData = bPL.Danhsachphieuchuaduyet
        loadList()
    End Sub
    ''' <summary>
    ''' Each of the eight named tables must exist in dsData, because a missing name makes
    ''' Tables(name) return Nothing and the Rows access throw. Tab keys match the table names. An
    ''' empty table leaves its grid's DataSource as Nothing, which Button1 checks before calling
    ''' UpdateData.
    ''' </summary>
    Public Sub loadList()
        If Not dsData Is Nothing Then
            If dsData.Tables("phieunhap").Rows.Count > 0 Then
                GridPhieunhap.DataSource = dsData.Tables("phieunhap")
            Else
                tabInfo.Tabs("phieunhap").Visible = False
            End If
            If dsData.Tables("xuattra").Rows.Count > 0 Then
                GridXuattra.DataSource = dsData.Tables("xuattra")
            Else
                tabInfo.Tabs("xuattra").Visible = False
            End If
            If dsData.Tables("phieuxuat").Rows.Count > 0 Then
                GridPhieuxuat.DataSource = dsData.Tables("phieuxuat")
            Else
                tabInfo.Tabs("phieuxuat").Visible = False
            End If
            If dsData.Tables("nhaptra").Rows.Count > 0 Then
                GridNhaptra.DataSource = dsData.Tables("nhaptra")
            Else
                tabInfo.Tabs("nhaptra").Visible = False
            End If
            If dsData.Tables("nhapkhac").Rows.Count > 0 Then
                GridNhapkhac.DataSource = dsData.Tables("nhapkhac")
            Else
                tabInfo.Tabs("nhapkhac").Visible = False
            End If
            If dsData.Tables("xuatkhac").Rows.Count > 0 Then
                Gridxuatkhac.DataSource = dsData.Tables("xuatkhac")
            Else
                tabInfo.Tabs("xuatkhac").Visible = False
            End If
            If dsData.Tables("phieuthu").Rows.Count > 0 Then
                Gridphieuthu.DataSource = dsData.Tables("phieuthu")
            Else
                tabInfo.Tabs("phieuthu").Visible = False
            End If
            If dsData.Tables("phieuchi").Rows.Count > 0 Then
                Gridphieuchi.DataSource = dsData.Tables("phieuchi")
            Else
                tabInfo.Tabs("phieuchi").Visible = False
            End If
        End If
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If dsData Is Nothing Then Return
        ' UpdateData writes pending cell edits back to the DataRows. Without it, a checkbox ticked
        ' while the cell is still in edit mode would be missed by the Select below.
        If Not GridPhieunhap.DataSource Is Nothing Then
            GridPhieunhap.UpdateData()
        End If
        If Not GridXuattra.DataSource Is Nothing Then
            GridXuattra.UpdateData()
        End If
        If Not GridPhieuxuat.DataSource Is Nothing Then
            GridPhieuxuat.UpdateData()
        End If
        If Not GridNhaptra.DataSource Is Nothing Then
            GridNhaptra.UpdateData()
        End If
        If Not GridNhapkhac.DataSource Is Nothing Then
            GridNhapkhac.UpdateData()
        End If
        If Not Gridxuatkhac.DataSource Is Nothing Then
            Gridxuatkhac.UpdateData()
        End If
        If Not Gridphieuthu.DataSource Is Nothing Then
            Gridphieuthu.UpdateData()
        End If
        If Not Gridphieuchi.DataSource Is Nothing Then
            Gridphieuchi.UpdateData()
        End If
        Dim dt As DataTable
        ' Walks every table in the DataSet, not just the bound ones. The lowercased table name
        ' picks the business object, and tables that match no case are skipped. The filter
        ' IsSelect=True returns only ticked rows, so a table with none ticked makes no calls.
        For Each dt In dsData.Tables
            Dim dr() As DataRow = dt.Select("IsSelect=True")
            Dim tbName As String = dt.TableName.ToLower
            For Each dr2 As DataRow In dr
                Dim s_RefID As String = dr2("s_ID").ToString()
                Select Case tbName
                    Case "phieunhap"
                        ' On the first failed approval the method returns. The remaining rows are
                        ' not processed, earlier approvals are not undone here, and the form stays
                        ' open with no success message.
                        If Not bImport.UpdateDuyet(s_RefID, True) Then Return
                    Case "xuattra"
                        If Not bOrdReturn.UpdateDuyet(s_RefID, True) Then Return
                    Case "phieuxuat"
                        ' Only this kind passes the row's s_TableName column to UpdateDuyet, so
                        ' the phieuxuat table must also carry that column.
                        Dim TbName2 As String = dr2("s_TableName").ToString()
                        If Not bOrd.UpdateDuyet(TbName2, s_RefID, True) Then Return
                    Case "nhaptra"
                        If Not bImpReturn.UpdateDuyet(s_RefID, True) Then Return
                    Case "nhapkhac"
                        If Not bImpOther.UpdateDuyet(s_RefID, True) Then Return
                    Case "xuatkhac"
                        If Not bOrdOther.UpdateDuyet(s_RefID, True) Then Return
                    Case "phieuthu"
                        If Not bInc.UpdateDuyet(s_RefID, True) Then Return
                    Case "phieuchi"
                        If Not bOutc.UpdateDuyet(s_RefID, True) Then Return
                End Select
            Next
        Next
        ' Reached only when every ticked row was approved, including when none were ticked, so the
        ' form also closes with a success message if nothing was selected.
        ShowMsgInfo(m_MsgSaveSuccess, m_MsgCaption)
        Me.Close()
    End Sub
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Ticks every row in every table.
        Chontatca(True, "")
    End Sub
    ''' <summary>
    ''' Sets IsSelect to v in place. An empty tbName applies it to every table. Otherwise the name
    ''' is compared case-insensitively and only the first matching table is changed, after which
    ''' Exit For stops the search. For example, Chontatca(False, "PhieuThu") clears only the
    ''' phieuthu rows. A name matching no table changes nothing.
    ''' </summary>
    Private Sub Chontatca(ByVal v As Boolean, ByVal tbName As String)
        If Not dsData Is Nothing Then
            For Each dt As DataTable In dsData.Tables
                If tbName = "" Then
                    For Each dr As DataRow In dt.Rows
                        dr("IsSelect") = v
                    Next
                ElseIf tbName.ToLower = dt.TableName.ToLower Then
                    For Each dr As DataRow In dt.Rows
                        dr("IsSelect") = v
                    Next
                    Exit For
                End If

            Next
            ' All eight grids reload even when only one table changed, because the values were
            ' written to the DataRows directly rather than through the grids.
            GridPhieunhap.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.ReloadData)
            GridXuattra.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.ReloadData)
            GridPhieuxuat.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.ReloadData)
            GridNhaptra.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.ReloadData)
            GridNhapkhac.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.ReloadData)
            Gridxuatkhac.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.ReloadData)
            Gridphieuthu.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.ReloadData)
            Gridphieuchi.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.ReloadData)
        End If
    End Sub

    ''' <summary>
    ''' Clears every row in every table.
    ''' </summary>
    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Chontatca(False, "")
    End Sub

    ''' <summary>
    ''' From here on, links come in pairs per table: the even-numbered link ticks all of that
    ''' table's rows and the odd-numbered one clears them, matching its tab.
    ''' </summary>
    Private Sub LinkLabel4_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        Chontatca(True, "phieunhap")
    End Sub

    ''' <summary>
    ''' Clears the phieunhap rows only; other tables keep their ticks.
    ''' </summary>
    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        Chontatca(False, "phieunhap")
    End Sub

    Private Sub LinkLabel6_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel6.LinkClicked
        Chontatca(True, "xuattra")
    End Sub

    Private Sub LinkLabel5_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked
        Chontatca(False, "xuattra")
    End Sub

    Private Sub LinkLabel8_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel8.LinkClicked
        Chontatca(True, "phieuxuat")
    End Sub

    Private Sub LinkLabel7_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel7.LinkClicked
        Chontatca(False, "phieuxuat")
    End Sub

    ''' <summary>
    ''' nhaptra pair: LinkLabel10 selects, LinkLabel9 clears.
    ''' </summary>
    Private Sub LinkLabel10_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel10.LinkClicked
        Chontatca(True, "nhaptra")
    End Sub

    Private Sub LinkLabel9_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel9.LinkClicked
        Chontatca(False, "nhaptra")
    End Sub

    ''' <summary>
    ''' nhapkhac pair: LinkLabel12 selects, LinkLabel11 clears.
    ''' </summary>
    Private Sub LinkLabel12_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel12.LinkClicked
        Chontatca(True, "nhapkhac")
    End Sub

    Private Sub LinkLabel11_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel11.LinkClicked
        Chontatca(False, "nhapkhac")
    End Sub

    ''' <summary>
    ''' xuatkhac pair: LinkLabel14 selects, LinkLabel13 clears.
    ''' </summary>
    Private Sub LinkLabel14_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel14.LinkClicked
        Chontatca(True, "xuatkhac")
    End Sub

    Private Sub LinkLabel13_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel13.LinkClicked
        Chontatca(False, "xuatkhac")
    End Sub

    ''' <summary>
    ''' phieuthu pair: LinkLabel16 selects, LinkLabel15 clears.
    ''' </summary>
    Private Sub LinkLabel16_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel16.LinkClicked
        Chontatca(True, "phieuthu")
    End Sub

    Private Sub LinkLabel15_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel15.LinkClicked
        Chontatca(False, "phieuthu")
    End Sub

    ''' <summary>
    ''' phieuchi pair: LinkLabel18 selects, LinkLabel17 clears.
    ''' </summary>
    Private Sub LinkLabel18_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel18.LinkClicked
        Chontatca(True, "phieuchi")
    End Sub

    ''' <summary>
    ''' Like every single-table link, this one refreshes all grids too, so the view also picks up
    ''' any other pending changes to the rows.
    ''' </summary>
    Private Sub LinkLabel17_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel17.LinkClicked
        Chontatca(False, "phieuchi")
    End Sub
End Class
