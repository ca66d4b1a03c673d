' Loads tables from a user-chosen Access .mdb file into a DataSet, binds each one to its grid, and
' starts the import on a separate thread. The browse handler holds pairs of a query and a table
' name. It runs each query through OpenData, which opens a Jet OLE DB connection, fills a table
' and returns it, or returns Nothing on failure. ExecSQL runs a single non-query statement against
' the same kind of file and reports success as a Boolean.
Imports System.Data.OleDb
Imports System.IO
Imports TorbeVia.BLL
Partial Public Class frmImportFromBMS
    Inherits System.Windows.Forms.Form

    Private Sub btnBrown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrown.Click
        Try
            Dim dlgOpen As New OpenFileDialog
            dlgOpen.Title = "Chọn file dữ liệu"
            dlgOpen.Filter = "Acess Files(*.mdb)|*.mdb"
            dlgOpen.FilterIndex = 1
            dlgOpen.FileName = ""

            Dim result As DialogResult = dlgOpen.ShowDialog()
            ' Cancel or an empty name returns before ds is replaced, so txtFile and any earlier
            ' loaded data stay as they were.
            If result = DialogResult.Cancel Then Return
            Dim strFile As String = dlgOpen.FileName
            If strFile = "" Then Return
            txtFile.Text = strFile

            ' A new DataSet replaces the earlier one, so browsing again drops every table loaded
            ' before.
            ds = New DataSet
            ' Each entry is "query;table name" and is split on the semicolon, so no query may
            ' contain a semicolon of its own. Indexes 0 to 13 give 14 slots, and all of them are
            ' filled. Entries 10 and 11 join to Ls_Object and Ls_Products to bring in names next
            ' to the CongNo and Pr_Product_KHo values.
            Dim arrTableInfo(13) As String
            arrTableInfo(0) = "Select * from Ls_GroupProduct;Ls_GroupProduct"
            arrTableInfo(1) = "Select * from Ls_Products;Ls_Products"
            arrTableInfo(2) = "Select * from Ls_Object;Ls_Object"
            arrTableInfo(3) = "Select * from Ls_ObjectGroup;Ls_ObjectGroup"
            arrTableInfo(4) = "Select * from LS_Province;LS_Province"
            arrTableInfo(5) = "Select * from LS_District;LS_District"
            arrTableInfo(6) = "Select * from LS_Nationality Order by Nationality_ID asc;LS_Nationality"
            arrTableInfo(7) = "Select * from LS_Store;LS_Store"
            arrTableInfo(8) = "Select * from Ls_ChiPhiList;Ls_ChiPhiList"
            arrTableInfo(9) = "Select * from Ls_ThuKhacList;Ls_ThuKhacList"
            arrTableInfo(10) = "Select c.Object_ID,ls.Object_Name,c.[331],c.[131] from CongNo c,Ls_Object ls where c.NumbeID is null and c.Object_ID=ls.Object_ID;CongNo"
            arrTableInfo(11) = "Select pr.Store_ID,pr.Product_ID,ls.Product_Name,ls.Unit,pr.UnitsBegin,pr.BeginPrice from Pr_Product_KHo pr,Ls_Products ls where pr.Product_ID=ls.Product_ID;Pr_Product_KHo"
            arrTableInfo(12) = "Select * from Ls_Employees;Ls_Employees"
            arrTableInfo(13) = "Select * from Ls_Banks;Ls_Banks"

            For Each strTableInfo As String In arrTableInfo
                ' Empty slots are skipped, so a slot can be left blank without breaking the loop.
                If strTableInfo = "" Then Continue For
                Dim arrInfo() As String = strTableInfo.Split(";"c)
                ' When OpenData returns Nothing, the raw entry is shown and that table is left out
                ' of ds.
                Dim dtb As DataTable = OpenData(strFile, arrInfo(0))
                If Not dtb Is Nothing Then
                    dtb.Columns.Add("s_IDKey")
                    dtb.TableName = arrInfo(1)
                    ' A DataTable can belong to only one DataSet, and dtb still belongs to
                    ' OpenData's local set. Adding a copy avoids the exception that adding it
                    ' directly would raise.
                    ds.Tables.Add(dtb.Copy())
                Else : MsgBox(strTableInfo)
                End If
            Next

            ' The whole set passes through TCVN2Unicode before any grid is bound to it.
            TCVN2Unicode(ds)
            Dim Name As String
            For Each dt As DataTable In ds.Tables
                Name = dt.TableName()
            Next

            ' A table that failed to load is not in ds, so the lookup returns Nothing and that
            ' grid gets no data source.
            GridGroupProduct.DataSource = ds.Tables("Ls_GroupProduct")
            GridProduct.DataSource = ds.Tables("Ls_Products")
            GridObject.DataSource = ds.Tables("Ls_Object")
            GridGroupObject.DataSource = ds.Tables("Ls_ObjectGroup")
            GridProvince.DataSource = ds.Tables("LS_Province")
            GridDistrict.DataSource = ds.Tables("LS_District")
            GridNation.DataSource = ds.Tables("LS_Nationality")
            GridStore.DataSource = ds.Tables("LS_Store")
            GridOtherOutcome.DataSource = ds.Tables("Ls_ChiPhiList")
            GridOtherIncome.DataSource = ds.Tables("Ls_ThuKhacList")
            GridObjectBegin.DataSource = ds.Tables("CongNo")
            GridProductBegin.DataSource = ds.Tables("Pr_Product_KHo")
            GridEmployee.DataSource = ds.Tables("Ls_Employees")
            GridBank.DataSource = ds.Tables("Ls_Banks")

        Catch ex As Exception
            ' Any exception sets ds to Nothing, so no half-loaded set is kept.
            MsgBox(ex.Message)
            ds = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' MO FILE ACCESS DUOI DANG MaDB DE LAY DU LIEU 
    ''' </summary>
    ''' <param name="fileName">DUNG DAN FILE BAO GAM CA TEN FILE DUONG MO RONG LA MDB </param>
    ''' <param name="strSQL"> CAU LENH LAY DU LIEU MaDB </param>
    ''' <returns> DataTable chua du lieu lay duoc </returns>
    Public Function OpenData(ByVal fileName As String, ByVal strSQL As String) As DataTable
        If Not File.Exists(fileName) Then
            ShowMsg("Không tồn tại file !", m_MsgCaption)
            Return Nothing
        End If

        ' Share Deny None opens the file without locking out other processes that already have it
        ' open or open it later.
        Dim sConn As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data source=" & _
            fileName & ";Jet OLEDB:" & _
            "Database Password=YOUR_DB_PASSWORD;Mode=ReadWrite|Share Deny None;" & _
            "Persist Security Info=False"
        Dim cn As New OleDbConnection(sConn)
        Try
            ' If Open fails, the method returns Nothing before any adapter is created.
            cn.Open()
        Catch ex As Exception
            MsgBox(ex.Message)
            Return Nothing
        End Try
        Dim da As New OleDbDataAdapter(strSQL, cn)
        da.SelectCommand.CommandType = CommandType.Text
        Dim ds As New DataSet
        Try
            ' A failed Fill is reported but not rethrown. The local DataSet then has no tables,
            ' and the method returns Nothing.
            da.Fill(ds)
            cn.Close()
        Catch ex As Exception
            ShowMsg(ex.Message(), m_MsgCaption)
        End Try
        cn.Close()
        If ds.Tables.Count = 0 Then Return Nothing
        ' Only the first result table is returned, even if the statement produced more.
        Dim dt As DataTable = ds.Tables(0)
        Return dt
    End Function

    ''' <summary>
    ''' THUC HIEN CAC CAU LENH INSERT DELETE TREN FILE MDB
    ''' </summary>
    ''' <param name="fileName">FILEMDB</param>
    ''' <param name="strSQL">INSERT DELETE</param>
    ''' <returns>TRUE NEU THUC HIEN THANH CONG, FALSE NEU THAT BAI</returns>
    Public Function ExecSQL(ByVal fileName As String, ByVal strSQL As String) As Boolean
        If Not File.Exists(fileName) Then
            ShowMsg("Không tồn tại file !", m_MsgCaption)
            Return False
        End If

        Dim sConn As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data source=" & _
                fileName & ";Jet OLEDB:" & _
                "Database Password=YOUR_DB_PASSWORD;Mode=ReadWrite|Share Deny None;" & _
                "Persist Security Info=False"
        Dim cn As New OleDbConnection(sConn)
        ' True only means that the open and the execution both succeeded. The count of affected
        ' rows is not checked, so a statement that matches no rows still returns True.
        Dim cmd As New OleDbCommand(strSQL, cn)
        Try
            cn.Open()
            cmd.ExecuteNonQuery()
            cn.Close()
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            cn.Close()
            Return False
        End Try
    End Function

    Private Sub btnImports_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImports.Click
        ' The click handler returns at once, and ImportData runs on the new thread kept in th.
        th = New Threading.Thread(AddressOf ImportData)
        th.Start()
    End Sub
End Class
