' Lists transactions downloaded through clsUploadHQ for one Func kind and turns the chosen one
' into a DataSet for an entry form or for the caller. A ShowDialog overload stores the kind, Load
' calls Download, which binds the header table to Grid with its detail table linked as a child
' band, and the user then picks a row by button, double-click or context menu. SelectItem copies
' that row and its child rows into dsData, which MySelect hands to the matching entry form; a
' non-empty result from that form lands in strKQ and closes this list. On close, a set strKQ
' clears dsData, so ShowDialog returns Nothing after a transaction was created and otherwise the
' last selection or an empty set.
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports TorbeVia.Ulti
Imports Infragistics.Win.UltraWinGrid

Public Class frmListTransHQ

    ''' <summary>
    ''' Members without a value count up from 0, so baogia is 0 and None, set explicitly to 0, has
    ''' the same value; comparisons and Select Case cannot tell them apart.
    ''' </summary>
    Public Enum Func
        baogia
        dathangxuat
        xuathang
        xuattrahang
        dathangnhap
        nhapmuahang
        xuatkhac
        nhapkhac
        None = 0
    End Enum
    ''' <summary>
    ''' strKQ holds the string returned by the entry form; any non-empty value means that form
    ''' finished and is what makes FormClosing drop dsData.
    ''' </summary>
    Private fOK As Boolean = False, dsData As DataSet, dsDownload As DataSet, strKQ As String = ""
    Private iFunc As Func = Func.baogia
    ''' <summary>
    ''' Set only through the second constructor; when True, double-click and the context task close
    ''' this list after selecting instead of opening an entry form.
    ''' </summary>
    Private b_IsChildForm As Boolean = False
    ''' <summary>
    ''' Guards Grid_InitializeLayout so the saved layout is applied once per form instance even
    ''' though every Download rebinds the grid.
    ''' </summary>
    Private fGrid As Boolean = False

    Public Overloads Function ShowDialog(ByVal caseFunc As Func) As DataSet
        iFunc = caseFunc
        ShowDialog()
        Return dsData

    End Function

    ''' <summary>
    ''' fFromAlert shows Button1, which reloads the list and also switches Grid_DoubleClick to
    ''' select-only behaviour.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal caseFunc As Func, ByVal fFromAlert As Boolean) As DataSet
        Button1.Visible = fFromAlert
        iFunc = caseFunc
        ShowDialog()
        Return dsData

    End Function
    Public Sub New()


        InitializeComponent()
    End Sub

    Public Sub New(ByVal IsChildForm As Boolean)


        InitializeComponent()
        b_IsChildForm = IsChildForm
    End Sub

    Private Sub frmListTransHQ_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Runs for every way of closing, so the caller sees Nothing whenever an entry form
        ' returned a result, even if a selection was made before.
        If strKQ <> "" Then
            dsData = Nothing
        End If
    End Sub

    Private Sub frmListTransHQ_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        BackColor = m_sysColor
        Me.Text = Formtitle
        Me.Icon = My.Resources.TorbeVia_logo
        ' Starts from an empty set so closing without a selection returns an empty DataSet rather
        ' than Nothing.
        dsData = New DataSet
        Download()
        T_Export.Visible = QuyenExportExcel

    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Called on Load, Button1 and T_Refresh, and after a successful context task, so the grid
    ''' always shows a fresh download for the current iFunc.
    ''' </summary>
    Private Sub Download()
        dsDownload = Nothing
        Select Case iFunc
            Case Func.baogia
                dsDownload = clsUploadHQ.DownLoadQuote()
                ' The relation's default constraints require s_ID to be unique in the header table
                ' and every child key to match a header, otherwise Add throws; the child column
                ' name differs per kind, as the other branches show.
                dsDownload.Relations.Add("REF", dsDownload.Tables(0).Columns("s_ID"), dsDownload.Tables(1).Columns("s_Order_ID"))
            Case Func.dathangnhap
                dsDownload = clsUploadHQ.DownLoadPurchaseImport()
                dsDownload.Relations.Add("REF", dsDownload.Tables(0).Columns("s_ID"), dsDownload.Tables(1).Columns("s_OrderID"))
            Case Func.dathangxuat
                dsDownload = clsUploadHQ.DownLoadPurchaseOrder()
                dsDownload.Relations.Add("REF", dsDownload.Tables(0).Columns("s_ID"), dsDownload.Tables(1).Columns("s_OrderID"))

            Case Func.nhapkhac
                dsDownload = clsUploadHQ.DownloadImportTrans()
                dsDownload.Relations.Add("REF", dsDownload.Tables(0).Columns("s_ID"), dsDownload.Tables(1).Columns("s_NumberID"))

            Case Func.xuatkhac
                dsDownload = clsUploadHQ.DownloadOrderTrans()
                dsDownload.Relations.Add("REF", dsDownload.Tables(0).Columns("s_ID"), dsDownload.Tables(1).Columns("s_NumberID"))

            Case Func.xuathang
                dsDownload = clsUploadHQ.DownLoadOrder()
                dsDownload.Relations.Add("REF", dsDownload.Tables(0).Columns("s_ID"), dsDownload.Tables(1).Columns("s_OrderID"))

            Case Func.xuattrahang
                dsDownload = clsUploadHQ.DownLoadOrderReturn()
                dsDownload.Relations.Add("REF", dsDownload.Tables(0).Columns("s_ID"), dsDownload.Tables(1).Columns("s_Order_ID"))

            Case Func.nhapmuahang
                dsDownload = clsUploadHQ.DownLoadImport()
                dsDownload.Relations.Add("REF", dsDownload.Tables(0).Columns("s_ID"), dsDownload.Tables(1).Columns("s_Import_ID"))


        End Select
        ' The grid name carries the kind's enum name, so each kind gets its own grid name.
        Grid.Name = "Grid_" & iFunc.ToString
        Grid.DataSource = dsDownload.Tables(0)

    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Download()
    End Sub

    ''' <summary>
    ''' Returns True after filling dsData with a one-row header table and a detail table; with no
    ''' usable row it shows a message and returns the default False, leaving dsData as it was.
    ''' </summary>
    Private Function SelectItem() As Boolean
        Dim row As UltraGridRow = Grid.ActiveRow
        ' Index -1 rejects rows that are not part of the bound data, such as an add row.
        If row Is Nothing OrElse row.Index = -1 Then
            ShowMsgMultiLang("Chọn phiếu!", 1461)
        Else
            ' A click on a detail line is taken as its header; only one level is climbed, which
            ' matches the two-table relation built in Download.
            If Not row.ParentRow Is Nothing Then
                row = row.ParentRow
            End If
            Dim sID As String = (row.Cells("s_ID").Value)

            dsData = New DataSet
            Dim dt As New DataTable
            ' These columns are untyped, so fVAT and fDiscount end up stored as text. An empty
            ' cell is stored as 0.
            dt.Columns.Add("ID")
            dt.Columns.Add("NumberID")
            dt.Columns.Add("s_Object_ID")
            dt.Columns.Add("fVAT")
            dt.Columns.Add("fDiscount")
            dt.Columns.Add("KiHanTT")
            dt.Columns.Add("EmpID")

            Dim dRow As DataRow = dt.NewRow
            dRow("ID") = sID
            dRow("NumberID") = row.Cells("NumberID").Value.ToString()
            dRow("s_Object_ID") = row.Cells("s_Object_ID").Value.ToString()
            dRow("KiHanTT") = row.Cells("KiHanTT").Value.ToString()
            dRow("EmpID") = row.Cells("EmpID").Value.ToString()
            ' A DBNull cell becomes 0.0; any other value must convert to Double or CType throws
            ' and the selection fails.
            dRow("fVAT") = If(IsDBNull(row.Cells("fVAT").Value), 0.0, CType(row.Cells("fVAT").Value, Double))
            dRow("fDiscount") = If(IsDBNull(row.Cells("fDiscount").Value), 0.0, CType(row.Cells("fDiscount").Value, Double))

            dt.Rows.Add(dRow)


            Dim dt1 As New DataTable
            dt1.Columns.Add("Product_ID")
            dt1.Columns.Add("Qty", GetType(Double))
            dt1.Columns.Add("Price", GetType(Double))
            dt1.Columns.Add("f_Discount", GetType(Double))
            dt1.Columns.Add("m_Discount", GetType(Double))
            dt1.Columns.Add("Unit", GetType(String))
            dt1.Columns.Add("f_Convert", GetType(Double))

            Dim r As UltraGridRow
            ' Band 0 under the header is the detail table joined by the "REF" relation, so each
            ' detail line of the chosen transaction becomes one row.
            For Each r In row.ChildBands(0).Rows
                dRow = dt1.NewRow
                dRow("Product_ID") = r.Cells("s_Product_ID").Value
                dRow("Qty") = r.Cells("f_Quantity").Value
                dRow("f_Discount") = r.Cells("f_Discount").Value
                dRow("m_Discount") = r.Cells("m_Discount").Value
                dRow("Price") = r.Cells("m_Price").Value
                dRow("Unit") = r.Cells("s_Unit").Value
                ' Detail tables name the conversion factor either f_Exchange or f_Convert; reading
                ' a missing column throws, so the catch falls back to f_Convert.
                Try
                    dRow("f_Convert") = r.Cells("f_Exchange").Value
                Catch ex As Exception
                    dRow("f_Convert") = r.Cells("f_Convert").Value
                End Try
                dt1.Rows.Add(dRow)
            Next
            dsData.Tables.Add(dt)
            dsData.Tables.Add(dt1)
            Return True
        End If
        

    End Function

    ''' <summary>
    ''' Each kind has its own entry form; LoadInfoFromHQ receives the header and detail tables in
    ''' that order, and xuathang has no branch, so it selects without opening a form.
    ''' </summary>
    Private Sub MySelect()

        If SelectItem() Then
            Select Case iFunc
                Case Func.baogia
                    Dim f As New FrmNewQuote
                    f.LoadInfoFromHQ(dsData, True)
                    strKQ = f.ShowDialog(False, "")
                Case Func.dathangxuat
                    Dim f As New FrmNewPurchaseOrder
                    f.LoadInfoFromHQ(dsData, True)
                    strKQ = f.ShowDialog(False)
                Case Func.xuattrahang
                    Dim f As New frmNewOrderReturns
                    f.LoadInfoFromHQ(dsData, True)
                    strKQ = f.ShowDialog(False)

                Case Func.dathangnhap
                    Dim f As New FrmNewPurchaseImport
                    f.LoadInfoFromHQ(dsData, True)
                    strKQ = f.ShowDialog(False, "")
                Case Func.nhapmuahang
                    Dim f As New FrmNewImports
                    f.LoadInfoFromHQ(dsData, True)
                    strKQ = f.ShowDialog(False)

                Case Func.xuatkhac
                    Dim f As New FrmNewOtherOrder
                    f.LoadInfoFromHQ(dsData, True)
                    strKQ = f.ShowDialog(False)

                Case Func.nhapkhac
                    Dim f As New FrmNewOtherImport
                    f.LoadInfoFromHQ(dsData, True)
                    strKQ = f.ShowDialog(False)


            End Select
            ' An empty result means the entry form was left without saving, so the list stays open
            ' for another choice.
            If strKQ <> "" Then
                Me.Close()
            End If

        End If
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        MySelect()
    End Sub

    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
        ' Button1 is only visible when opened with fFromAlert True; then a double-click just
        ' selects, and the form closes only as a child form, handing dsData to the caller.
        If Button1.Visible Then
            If SelectItem() Then
                If b_IsChildForm Then
                    Me.Close()
                End If
            End If
        Else
            MySelect()
        End If

    End Sub

    Private Sub Grid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid.InitializeLayout
        ' Without this flag each rebind would reformat the grid from the database and overwrite
        ' layout changes made at run time.
        If Not fGrid Then
            fGrid = True
            clsuf.FormatGridFromDB(Me.Name, Grid, m_Lang)
            Grid.DisplayLayout.Override.RowAlternateAppearance.BackColor = m_sysColor
        End If

    End Sub

    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        ' Comparison binds tighter than And, so this is Ctrl held together with Z, opening the
        ' same layout editor as T_Layout.
        If e.Control And e.KeyCode = Keys.Z Then
            Dim f As New FrmFormatUltraGrid(Me.Name, Grid, m_Lang)
            f.ShowDialog()
        End If
    End Sub
    Private Sub Grid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grid.MouseDown
        If e.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub
        ' A right-click does not move the active row by itself, so the row under the pointer is
        ' found, activated and selected before the menu opens, letting menu items act on it.
        Dim El As Infragistics.Win.UIElement = Grid.DisplayLayout.UIElement.ElementFromPoint(e.Location)
        If El Is Nothing Then Exit Sub
        Dim Row As UltraGridRow = El.GetContext(GetType(UltraGridRow))
        If Row Is Nothing OrElse Not Row.IsDataRow OrElse Row.Index = -1 Then Exit Sub
        Row.Activated = True
        Row.Selected = True
        ctMenu.Show(Grid, New Point(e.X, e.Y))

    End Sub
    Private Sub T_Layout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Layout.Click
        Dim f As New FrmFormatUltraGrid(Me.Name, Grid, m_Lang)
        f.ShowDialog()

    End Sub


    ''' <summary>
    ''' The context task reuses SelectItem; as a child form it just closes, returning the selection
    ''' to the caller.
    ''' </summary>
    Private Sub TOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Task.Click
        If SelectItem() Then
            If Not b_IsChildForm Then
                Select Case iFunc
                    ' Only nhapkhac and xuatkhac open a form here; any other kind falls through
                    ' and the click only fills dsData.
                    Case Func.baogia
                    Case Func.dathangnhap
                    Case Func.dathangxuat
                    Case Func.nhapkhac
                        Dim f As New FrmNewOtherImport
                        f.SetInfoFromHQ(dsData)
                        Dim Str As String = f.ShowDialog(False)
                        ' On success the list is reloaded and stays open; strKQ is still set, so
                        ' closing later returns Nothing.
                        If Str <> "" Then
                            strKQ = Str
                            Me.Download()
                        End If

                    Case Func.xuatkhac
                        Dim f As New FrmNewOtherOrder
                        f.SetInfoFromHQ(dsData)
                        Dim Str As String = f.ShowDialog(False)
                        If Str <> "" Then
                            strKQ = Str
                            Me.Download()
                        End If

                    Case Func.xuathang


                End Select
            Else
                Me.Close()
            End If

        End If
       
    End Sub

    Private Sub T_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Refresh.Click
        Download()
    End Sub

    Private Sub T_Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Export.Click
        ExportExcel(Grid, "")
    End Sub

End Class
