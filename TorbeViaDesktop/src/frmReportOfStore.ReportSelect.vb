' Handles the store-report form's report picker, reconfiguring the filter controls and preview
' picture each time a report is chosen, and runs the chosen report behind a progress window. The
' selection handler first resets every control to a shared default state and then lets a Select
' Case on the report's numeric value override only what that report needs, so the outcome depends
' on that order. ViewData shares the form-level frm and thread fields with the progress display
' and clears them once the report finishes or fails.
Imports System.Windows.Forms
Imports System.Drawing
Imports TorbeVia.ULTILITY.ModMain
Imports TorbeVia.Model
Imports TorbeVia.ULTILITY
Imports TorbeVia.BLL
Imports TorbeVia.ULTILITY.WaitForm
Imports System.Linq
Partial Public Class frmReportOfStore
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every change of the report list; every control's state is recomputed here, so
    ''' nothing left over from the previous report survives the reset below.
    ''' </summary>
    Private Sub lstFunc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstFunc.SelectedIndexChanged
        ' The store combo's bound table is needed both for the guard and for the row filters set
        ' by some cases; if it is not yet bound, the handler changes nothing.
        Dim dt As DataTable = CType(Me.cmbStore.DataSource, DataTable)
        If dt Is Nothing Then
        Else
            ' With IsOptionStore set, the store combo stays locked and its row filter is not
            ' cleared.
            If Not IsOptionStore Then
                cmbStore.Enabled = True
                ' Clearing the filter restores the full store list that cases 1004 and 1009 to
                ' 1012 narrow to one store.
                dt.DefaultView.RowFilter = Nothing
            Else
                cmbStore.Enabled = False
            End If
            Me.bntMultiStore.Enabled = True
            cmbGroup.Enabled = True
            cmbUnit.Enabled = True
            ' When f_XemTrongNgay is set, the date pickers and their label are left as they are.
            If Not f_XemTrongNgay Then
                dtFrom.Enabled = True
                dtTo.Enabled = True
                Me.Label2.Text = "Đến ngày"
                dtTo.Visible = True
            End If

            ' Default unit index is 1; several cases below switch it to 0 or 2.
            cmbUnit.SelectedIndex = 1
            cmbUnit.Visible = True
            Me.cmbUnitExt.Visible = False
            Me.Label6.Visible = True
            Me.Label7.Visible = False
            Me.cmbPayMent.Visible = False
            Me.cmbPaymentImport.Visible = False
            Me.Groupboxdk.Enabled = True
            Me.cmbkykiem.Visible = False
            Me.chAllXNT.Visible = False
            Me.bntRefresh.Enabled = True
            Dim dtProduct As DataTable = CType(Me.cmbProduct.DataSource, DataTable)
            ' Undoes any product filter set for a previous report.
            If Not dtProduct Is Nothing Then dtProduct.DefaultView.RowFilter = Nothing
            ' The preview is cleared first so that a report without an image, or value 0, shows an
            ' empty picture.
            pic1.Image = Nothing
            pic1.Appearance.ImageBackground = Nothing
            If (lstFunc.SelectedValue <> 0) Then
                Dim data() As Byte
                ' Bytes from cls.LoadImageReport for the selected value become the background
                ' image; My.Resources.Vidu is drawn over it.
                data = cls.LoadImageReport(lstFunc.SelectedValue)
                If Not data Is Nothing Then
                    Dim strm As System.IO.MemoryStream
                    Dim iPic As Image
                    ' A stream that does not decode as an image leaves the preview empty, because
                    ' the exception is caught here.
                    Try
                        strm = New System.IO.MemoryStream(data)
                        iPic = Image.FromStream(strm)
                        strm = Nothing
                        pic1.Appearance.ImageBackground = iPic
                        pic1.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
                        pic1.Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle
                        pic1.Image = My.Resources.Vidu
                        pic1.AutoSize = True
                    Catch ex As Exception

                    End Try
                End If
            End If
            ChFifo.Visible = False
            Me.chGroupStore.Visible = False
            Me.chShowZero.Visible = False
            Me.cboKhachHang.Enabled = False
            Me.cmbGroup.Enabled = True
            Me.btnFinGroupPro.Visible = False
            Me.cmbProduct.Enabled = True
            Me.btnFinGroupPro.Visible = True
            Me.cboSupplier.Enabled = False
            lbMau.Visible = False
            cboForm.Visible = False
            ' Each case starts from the defaults above and changes only its own controls; a value
            ' not listed keeps the defaults as they are.
            Select Case lstFunc.SelectedValue
                ' Reports 3010 to 3012 lock store and unit and enable the customer combo instead.
                Case 3010, 3011, 3012
                    Me.cmbStore.Enabled = False
                    Me.cmbUnit.Enabled = False
                    Me.cmbUnitExt.Enabled = False
                    Me.cboKhachHang.Enabled = True

                ' Report 1001 swaps the standard unit combo for cmbUnitExt.
                Case 1001
                    Me.cmbUnit.Visible = False
                    Me.cmbUnitExt.Visible = True
                    Me.cmbProduct.Enabled = True
                    Me.btnFinProduct.Enabled = True

                ' Report 1002 uses unit index 2, fixes the start date unless f_XemTrongNgay is
                ' set, and enables the group combo only when IsOptionGroup is false.
                Case 1002
                    Me.cboSupplier.Enabled = True
                    Me.cmbUnit.SelectedIndex = 2
                    Me.cmbUnit.Enabled = True
                    Me.chShowZero.Visible = True
                    Me.chGroupStore.Visible = True
                    If Not f_XemTrongNgay Then
                        dtFrom.Enabled = False
                    End If
                    Me.cmbGroup.Enabled = Not IsOptionGroup
                    Me.btnFinGroupPro.Visible = True
                    lbMau.Visible = True
                    cboForm.Visible = True

                ' Report 1003 also uses unit index 2 and adds the ChFifo and chAllXNT options.
                Case 1003
                    Me.cboSupplier.Enabled = True
                    Me.ChFifo.Visible = True
                    Me.cmbUnit.SelectedIndex = 2
                    Me.cmbUnit.Enabled = True
                    Me.chAllXNT.Visible = True
                    Me.cmbGroup.Enabled = Not IsOptionGroup
                ' Report 1004 hides the end date, shows cmbkykiem and relabels the start date,
                ' unless f_XemTrongNgay is set.
                Case 1004
                    If Not f_XemTrongNgay Then
                        dtTo.Visible = False
                    End If
                    Me.cmbkykiem.Visible = True
                    Me.cmbUnit.SelectedIndex = 2
                    Me.cmbUnit.Enabled = True
                    If Not f_XemTrongNgay Then
                        Me.dtFrom.Enabled = False
                        Me.Label2.Text = "Kỳ kiểm "
                    End If
                    ' Narrows the store view by s_ID, then forces a single store by disabling
                    ' multi-store selection and selecting the first row.
                    dt.DefaultView.RowFilter = "s_ID<>''"
                    Me.cmbStore.Enabled = True
                    Me.bntMultiStore.Enabled = False
                    If cmbStore.Rows.Count > 0 Then
                        Me.cmbStore.Rows(0).Selected = True
                    End If
                    ' Called only after the store list is filtered and a row is selected.
                    FilterKiemKho()
                Case 1013, 1014
                    Me.cmbUnit.SelectedIndex = 1
                    Me.cmbUnit.Enabled = True
                Case 1005, 1006, 1015, 1016
                    Me.cmbUnit.SelectedIndex = 0
                    Me.cmbUnit.Enabled = True
                Case 1007, 1008
                    Me.cmbUnit.SelectedIndex = 1
                    Me.cmbUnit.Enabled = True
                ' Reports 1009 to 1012 also force one store from the s_ID-filtered list. They
                ' differ only in unit index: 0 for 1009 and 1010, 1 for 1011 and 1012.
                Case 1009, 1010
                    Me.cmbUnit.SelectedIndex = 0
                    Me.cmbUnit.Enabled = True
                    Me.cmbStore.Enabled = True
                    Me.bntMultiStore.Enabled = False
                    dt.DefaultView.RowFilter = "s_ID<>''"
                    If Not Me.cmbStore.DataSource Is Nothing Then
                        If Me.cmbStore.Rows.Count > 0 Then
                            Me.cmbStore.Rows(0).Selected = True
                        End If
                    End If
                Case 1011, 1012
                    Me.cmbUnit.SelectedIndex = 1
                    Me.cmbUnit.Enabled = True
                    Me.cmbStore.Enabled = True
                    Me.bntMultiStore.Enabled = False
                    dt.DefaultView.RowFilter = "s_ID<>''"
                    If Not Me.cmbStore.DataSource Is Nothing Then
                        If Me.cmbStore.Rows.Count > 0 Then
                            Me.cmbStore.Rows(0).Selected = True
                        End If
                    End If
                ' Reports 1017 and 1018 show the payment combo and label with unit index 0.
                Case 1017, 1018
                    Label7.Visible = True
                    Me.cmbPayMent.Visible = True
                    Me.cmbPayMent.Enabled = True
                    Me.cmbUnit.Enabled = True
                    Me.cmbUnit.SelectedIndex = 0
                ' Reports 1019 and 1020 show the import-payment combo and preselect its first row
                ' when it has rows.
                Case 1019, 1020
                    Me.Label7.Visible = True
                    Me.cmbPaymentImport.Visible = True
                    Me.cmbPaymentImport.Enabled = True
                    Me.cmbUnit.Enabled = True
                    If Not Me.cmbPaymentImport.DataSource Is Nothing Then
                        If Me.cmbPaymentImport.Rows.Count > 0 Then
                            Me.cmbPaymentImport.Rows(0).Selected = True
                        End If
                    End If
                ' Reports 2013 and 2014 disable the store, group, product, period and payment
                ' choices.
                Case 2013, 2014
                    Me.bntMultiStore.Enabled = False
                    Me.cmbStore.Enabled = False
                    Me.cmbGroup.Enabled = False
                    Me.cmbkykiem.Enabled = False
                    Me.cmbPayMent.Enabled = False
                    Me.cmbProduct.Enabled = False
                    Me.cmbPaymentImport.Enabled = False
                    Me.cmbUnitExt.Enabled = False
                ' Value 0 and report 2012 disable the whole condition group and the refresh
                ' button.
                Case 0, 2012
                    Me.Groupboxdk.Enabled = False
                    Me.bntRefresh.Enabled = False
            End Select

        End If
    End Sub
    ''' <summary>
    ''' isView True runs ViewReport and False runs ViewCrystalReport; both run on the calling thread
    ''' while a second thread runs ProgressRefresh.
    ''' </summary>
    Private Sub ViewData(ByVal isView As Boolean)
        ' The message text comes from TextMultiLang using m_Lang and entry 174.
        ShowProgress(TextMultiLang(m_Lang, "Đang đọc dữ liệu...", 174))
        thread = New System.Threading.Thread(AddressOf ProgressRefresh)
        thread.Start()
        Try
            If isView Then
                Me.ViewReport()

            Else
                Me.ViewCrystalReport()
            End If
        Finally
            If Not frm Is Nothing Then
                frm.Close()
            End If
            frm = Nothing
            If Not thread Is Nothing Then
                thread.Abort()
                thread = Nothing
            End If
        End Try
    End Sub
End Class
