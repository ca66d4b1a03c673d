' Stands in for the head-office SOAP service (WebServiceHQ.Service): keeps what each branch uploads and hands it to the other branches.
Imports System.Data

''' <summary>
''' Every upload lands in a table named by its kind (the sFun names of the branch's getAllRecord), each row
''' tagged with the uploading store (HQ_Store) and the stores that took it down (HQ_Down, ";S1;S2;").
''' </summary>
Public Class HQService
    Inherits Store

    Private Const HqStore = "HQ_Store", HqDown = "HQ_Down"
    Private ReadOnly Stores As List(Of String)

    ' Document kinds: operation name part, table, download operation, detail column holding the header's s_ID, CountDownLoadAll name.
    Private Shared ReadOnly Docs(,) As String = {
        {"Quote", "baogia", "DownLoadQuote", "s_Order_ID", "baogia"},
        {"PurchaseImport", "dathangnhap", "DownLoadPurchaseImport", "s_OrderID", "dathangnhap"},
        {"PurchaseOrder", "dathangxuat", "DownLoadPurchaseOrder", "s_OrderID", "dathangxuat"},
        {"Order", "banhang", "DownLoadOrder", "s_OrderID", "xuat"},
        {"OrderReturn", "xuattrahang", "DownLoadOrderReturn", "s_Order_ID", "xuathangtra"},
        {"Import", "phieunhap", "DownLoadImport", "s_Import_ID", "nhapmuahang"},
        {"ImportReturn", "nhaphangtra", "", "s_ImportReturn_ID", ""},
        {"OrderOther", "xuatkhac", "DownloadImportTrans", "s_NumberID", "nhapck"},
        {"ImportOrther", "nhapkhac", "DownloadOrderTrans", "s_NumberID", "xuatck"}}

    ' Lists shared by all stores: operation name part (after UpLoad/DownLoad) and table.
    Private Shared ReadOnly Lists As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase) From {
        {"Currency", "tiente"}, {"Nationalites", "quocgia"}, {"Provinces", "tinhthanh"}, {"District", "quanhuyen"},
        {"OtherOutCome", "phuongthucchi"}, {"OtherInCome", "phuongthucthu"}, {"PaymentImport", "phuongthucnhap"},
        {"PaymentOrder", "phuongthucxuat"}, {"Employee", "nhanvien"}, {"Bank", "taikhoan"}, {"PaymentTerm", "kyhanthanhtoan"},
        {"ObjectGroup", "nhomkhachhang"}, {"BranchProduct", "nganhhang"}, {"GroupProduct", "nhomhang"}}

    ' Product download tables in the order the branch's GetListProductUpload selects them, and the column tying each to a product.
    Private Shared ReadOnly ProductTables() As String = {"ls_Products", "LS_ProductGroups", "LS_BranchProduct", "PR_Product_Units",
        "PR_PhotoProducts", "PR_Product_UnitPrices", "PR_PacKage", "LS_LevelProduct", "Ls_PriceLevel", "PR_PriceLevel_Detail",
        "PR_MakeProduct", "LS_Color", "PR_Product_Color"}
    Private Shared ReadOnly ProductLinks() As String = {"s_ID", "s_ID", "s_ID", "s_Product_ID", "s_Product_ID", "s_Product_ID",
        "s_Product_ID", "s_ID", "s_ID", "s_PriceLevel_ID", "s_Product_ID", "s_ID", "Product_ID"}

    Private Shared ReadOnly Counted() As String = ("banhang xuatkhac nhapkhac nhomkhachhang khachhang tiente taikhoan kyhanthanhtoan " &
        "phuongthucxuat phuongthucnhap phuongthucthu phuongthucchi quocgia tinhthanh quanhuyen phieuthu phieuchi nhaphangtra " &
        "xuattrahang nganhhang nhomhang hanghoa nhanvien phieunhap baogia dathangxuat dathangnhap luanchuyentien").Split(" "c)

    Public Sub New(dataDir As String, stores As List(Of String))
        MyBase.New(dataDir, "hq")
        Me.Stores = stores
    End Sub

    Public Overrides Function Handle(c As SoapCall) As Object
        Dim n = c.Name
        Dim k = Array.FindIndex(Enumerable.Range(0, Docs.GetLength(0)).ToArray(), Function(i) n.EndsWith(Docs(i, 0), StringComparison.OrdinalIgnoreCase) AndAlso n.Length - Docs(i, 0).Length <= 14)
        Select Case True
            Case n = "CheckStoreID"
                Return c.Str(0) <> "" AndAlso (Stores.Count = 0 OrElse Stores.Contains(c.Str(0)))
            Case n = "UploadProductBegin" : PutAll(c.Data(0), c.Str(1), "tondau") : Return True
            Case n = "UploadBeginObjectDebt" : PutAll(c.Data(0), c.Str(1), "congnodau") : Return True
            Case n = "UploadCurrencyBegin" : PutAll(c.Data(0), c.Str(1), "tientedau") : Return True
            Case n = "UploadBankBegin" : PutAll(c.Data(0), c.Str(1), "taikhoandau") : Return True
            Case n = "UploadObject"
                Dim ds = c.Data(0)
                PutAll(ds, c.Str(1), "khachhang")
                Dim back = Accepted(ds, Nothing, "b_IsSend")
                c.Outs.Add(New KeyValuePair(Of String, Object)("ds", back))
                Return back
            Case n = "UploadTransCur" : Return UploadFlagged(c, "luanchuyentien")
            Case n = "UploadIncome" : Return UploadFlagged(c, "phieuthu")
            Case n = "UploadOutCome" : Return UploadFlagged(c, "phieuchi")
            Case n = "UploadProduct2" : PutProducts(c.Data(0), c.Str(1)) : Return Accepted(c.Data(0), "ls_Products", "b_isSend")
            Case n = "UploadSubUnitProduct" : PutProducts(c.Data(0), "") : Return True
            Case n.StartsWith("UpLoad", StringComparison.OrdinalIgnoreCase) AndAlso Lists.ContainsKey(n.Substring(6))
                PutAll(c.Data(0), c.Str(1), Lists(n.Substring(6)))
                ' The lists sent with a store ID answer True; the others hand the upload back.
                If n.EndsWith("Group") OrElse n.EndsWith("Product") Then Return True
                Return c.Data(0)
            Case n.StartsWith("Upload") AndAlso k >= 0
                Dim ds = c.Data(0)
                PutDoc(ds, c.Str(1), k)
                Return Accepted(ds, Nothing, If(Docs(k, 0) = "Order", "b3", "b_IsSend"))
            Case n.StartsWith("DownLoad", StringComparison.OrdinalIgnoreCase) AndAlso Lists.ContainsKey(n.Substring(8))
                Return Pack(Out(Lists(n.Substring(8)), Nothing))
            Case n = "DownLoadObject"
                Return Pack(Out("nhomkhachhang", Nothing, "LS_ObjectGroups"), Out("khachhang", Nothing, "LS_Objects"))
            Case n = "DownLoadDiaDanh"
                Return Pack(Out("quocgia", Nothing), Out("tinhthanh", Nothing), Out("quanhuyen", Nothing))
            Case n = "ResetIndexProduct" : Return True
            Case n = "CountProduct" : Return If(Data.Tables("hanghoa") Is Nothing, 0, Data.Tables("hanghoa").Rows.Count)
            Case n = "DownLoadProductIndex" : Return Products(c.Num(0), 500)
            Case n = "DownLoadProduct" : Return Products(0, Integer.MaxValue)
            Case n = "DownloadImportTrans" : Return DownDocs(7, c.Str(0))
            Case n = "DownloadOrderTrans" : Return DownDocs(8, c.Str(0))
            Case n.StartsWith("DownLoad") AndAlso k >= 0 : Return DownDocs(k, c.Str(0))
            Case n = "UpdateDownloadImportTrans" : Return MarkDown("xuatkhac", c.Str(0), c.Bool(1), "*")
            Case n = "UpdateDownloadOrderTrans" : Return MarkDown("nhapkhac", c.Str(0), c.Bool(1), "*")
            Case n.StartsWith("UpdateDownload") AndAlso k >= 0 : Return MarkDown(Docs(k, 1), c.Str(0), c.Bool(1), c.Str(2))
            Case n = "CountDownLoadAll" : Return CountDown(c.Str(0))
            Case n = "getAllRecord" : Return AllRecord()
            Case n = "DelObject" : Return Remove("khachhang", c.Str(0), c.Str(1), Nothing)
            Case n = "DelCurrency" : Return Remove("tiente", c.Str(0), "", Nothing)
            Case n = "DelTransCur" : Return Remove("luanchuyentien", c.Str(0), "", Nothing)
            Case n = "DeleteIncome" : Return Remove("phieuthu", c.Str(0), "", Nothing)
            Case n = "DeleteOutcome" : Return Remove("phieuchi", c.Str(0), "", Nothing)
            Case n.StartsWith("Del") AndAlso k >= 0 : Return Remove(Docs(k, 1), c.Str(0), c.Str(1), Docs(k, 3))
            Case n = "GetDataDelete"
                Dim since = c.Day(0)
                Return Pack(Out("xoa", Function(r) CDate(r("dt_Delete")) >= since))
            Case n = "DelDataDelete"
                If Data.Tables("xoa") IsNot Nothing Then Data.Tables("xoa").Clear()
                Return True
        End Select
        Throw New InvalidOperationException("Unknown operation " & n)
    End Function

#Region "Storing"
    ''' <summary>Upserts the rows of src into table name by s_ID (or i_ID), per store when perStore.</summary>
    Private Sub Put(name As String, src As DataTable, store As String, Optional perStore As Boolean = False)
        Dim rows = src.Copy()
        rows.TableName = name
        rows.PrimaryKey = Nothing
        rows.Constraints.Clear()
        If Not rows.Columns.Contains(HqStore) Then rows.Columns.Add(HqStore, GetType(String))
        If Not rows.Columns.Contains(HqDown) Then rows.Columns.Add(HqDown, GetType(String))
        For Each r As DataRow In rows.Rows
            r(HqStore) = store
            r(HqDown) = ""
        Next
        Dim t = Data.Tables(name)
        If t Is Nothing Then
            Data.Tables.Add(rows)
        Else
            Dim key = KeyOf(rows)
            If key IsNot Nothing AndAlso t.Columns.Contains(key) Then
                Dim keys As New HashSet(Of String)(rows.AsEnumerable().Select(Function(r) r(key).ToString()))
                For Each old In t.Select()
                    If keys.Contains(old(key).ToString()) AndAlso (Not perStore OrElse old(HqStore).ToString() = store) Then old.Delete()
                Next
            End If
            t.AcceptChanges()
            ' A column sent with another type than an earlier upload's is kept in the stored type.
            For Each c In rows.Columns.Cast(Of DataColumn)().Where(Function(x) t.Columns.Contains(x.ColumnName) AndAlso t.Columns(x.ColumnName).DataType IsNot x.DataType).ToList()
                Dim typed = rows.Columns.Add(c.ColumnName & "~", t.Columns(c.ColumnName).DataType)
                For Each r As DataRow In rows.Rows
                    If Not IsDBNull(r(c)) Then r(typed) = Convert.ChangeType(r(c), typed.DataType, Globalization.CultureInfo.InvariantCulture)
                Next
                Dim at = c.Ordinal
                rows.Columns.Remove(c) : typed.ColumnName = c.ColumnName : typed.SetOrdinal(at)
            Next
            t.Merge(rows, False, MissingSchemaAction.Add)
        End If
        Data.AcceptChanges()
    End Sub

    Private Shared Function KeyOf(t As DataTable) As String
        If t.Columns.Contains("s_ID") Then Return "s_ID"
        If t.Columns.Contains("i_ID") Then Return "i_ID"
        Return Nothing
    End Function

    ''' <summary>Lists and opening balances: table 0 of the upload (opening balances are kept per store).</summary>
    Private Sub PutAll(ds As DataSet, store As String, name As String)
        If ds Is Nothing OrElse ds.Tables.Count = 0 Then Return
        Put(name, ds.Tables(0), store, Not Counted.Contains(name))
    End Sub

    ''' <summary>A document upload: headers in table 0, lines in table 1; a header's old lines go before its new ones.</summary>
    Private Sub PutDoc(ds As DataSet, store As String, k As Integer)
        If ds Is Nothing OrElse ds.Tables.Count = 0 Then Return
        Dim name = Docs(k, 1), link = Docs(k, 3)
        Put(name, ds.Tables(0), store)
        If ds.Tables.Count < 2 Then Return
        Dim lines = Data.Tables(name & "_ct")
        If lines IsNot Nothing AndAlso lines.Columns.Contains(link) AndAlso ds.Tables(0).Columns.Contains("s_ID") Then
            Dim ids As New HashSet(Of String)(ds.Tables(0).AsEnumerable().Select(Function(r) r("s_ID").ToString()))
            For Each old In lines.Select()
                If ids.Contains(old(link).ToString()) Then old.Delete()
            Next
            lines.AcceptChanges()
        End If
        Put(name & "_ct", ds.Tables(1), store)
    End Sub

    ''' <summary>Product tables by their own names, or by position when the branch sent them unnamed (Table, Table1, ...).</summary>
    Private Sub PutProducts(ds As DataSet, store As String)
        If ds Is Nothing Then Return
        For i = 0 To ds.Tables.Count - 1
            Dim name = ds.Tables(i).TableName
            If name.StartsWith("Table") Then
                Dim n = 0
                If name = "Table" OrElse Integer.TryParse(name.Substring(5), n) Then
                    If n < ProductTables.Length Then name = ProductTables(n)
                End If
            End If
            Put(StoreName(name), ds.Tables(i), store)
        Next
    End Sub

    Private Shared Function StoreName(productTable As String) As String
        Select Case productTable.ToLowerInvariant()
            Case "ls_products" : Return "hanghoa"
            Case "ls_productgroups" : Return "nhomhang"
            Case "ls_branchproduct" : Return "nganhhang"
        End Select
        Return productTable
    End Function

    ''' <summary>The upload handed back with every row of the table (or table 0) marked accepted in flag.</summary>
    Private Shared Function Accepted(ds As DataSet, table As String, flag As String) As DataSet
        If ds Is Nothing Then Return Nothing
        Dim t = If(table Is Nothing, If(ds.Tables.Count > 0, ds.Tables(0), Nothing), ds.Tables(table))
        If t Is Nothing Then Return ds
        If Not t.Columns.Contains(flag) Then t.Columns.Add(flag, GetType(Boolean))
        t.Columns(flag).ReadOnly = False
        For Each r As DataRow In t.Rows
            r(flag) = True
        Next
        ds.AcceptChanges()
        Return ds
    End Function

    Private Function UploadFlagged(c As SoapCall, name As String) As DataSet
        Dim ds = c.Data(0)
        PutAll(ds, c.Str(1), name)
        Return Accepted(ds, Nothing, "b_IsSend")
    End Function

    ''' <summary>Deletes rows by key (of one store when given) with their lines, and logs the deletion for GetDataDelete.</summary>
    Private Function Remove(name As String, id As String, store As String, link As String) As Boolean
        Dim t = Data.Tables(name)
        If t Is Nothing Then Return True
        Dim key = KeyOf(t)
        If key Is Nothing Then Return True
        For Each r In t.Select()
            If r(key).ToString() = id AndAlso (store = "" OrElse r(HqStore).ToString() = store) Then r.Delete()
        Next
        Dim lines = Data.Tables(name & "_ct")
        If lines IsNot Nothing AndAlso link IsNot Nothing AndAlso lines.Columns.Contains(link) Then
            For Each r In lines.Select()
                If r(link).ToString() = id Then r.Delete()
            Next
        End If
        Dim log = Data.Tables("xoa")
        If log Is Nothing Then
            log = Data.Tables.Add("xoa")
            log.Columns.Add("sFun", GetType(String))
            log.Columns.Add("s_ID", GetType(String))
            log.Columns.Add(HqStore, GetType(String))
            log.Columns.Add("dt_Delete", GetType(Date))
        End If
        log.Rows.Add(name, id, store, Now)
        Return True
    End Function

    Private Function MarkDown(name As String, id As String, isDownload As Boolean, store As String) As Boolean
        Dim t = Data.Tables(name)
        If t Is Nothing OrElse Not t.Columns.Contains("s_ID") Then Return False
        Dim found = False
        For Each r In t.Select()
            If r("s_ID").ToString() <> id Then Continue For
            Dim tag = ";" & store & ";"
            Dim down = r(HqDown).ToString().Replace(tag, "")
            r(HqDown) = If(isDownload, down & tag, down)
            found = True
        Next
        Return found
    End Function
#End Region

#Region "Handing out"
    ''' <summary>A copy of the stored rows that pick lets through, without the HQ columns; an empty table with s_ID and i_ID when none is stored.</summary>
    Private Function Out(name As String, pick As Func(Of DataRow, Boolean), Optional asName As String = Nothing) As DataTable
        Dim t = Data.Tables(name)
        Dim o As DataTable
        If t Is Nothing Then
            o = New DataTable()
            o.Columns.Add("s_ID", GetType(String))
            o.Columns.Add("i_ID", GetType(String))
        Else
            o = t.Clone()
            For Each r As DataRow In t.Rows
                If pick Is Nothing OrElse pick(r) Then o.ImportRow(r)
            Next
            If o.Columns.Contains(HqStore) Then o.Columns.Remove(HqStore)
            If o.Columns.Contains(HqDown) Then o.Columns.Remove(HqDown)
        End If
        o.TableName = If(asName, name)
        o.AcceptChanges()
        Return o
    End Function

    Private Shared Function Pack(ParamArray tables() As DataTable) As DataSet
        Dim ds As New DataSet("NewDataSet")
        For Each t In tables
            If ds.Tables.Contains(t.TableName) Then t.TableName &= ds.Tables.Count
            ds.Tables.Add(t)
        Next
        Return ds
    End Function

    Private Shared Function Downloaded(r As DataRow, store As String) As Boolean
        Dim down = r(HqDown).ToString()
        Return down.Contains(";" & store & ";") OrElse down.Contains(";*;")
    End Function

    ''' <summary>Documents of kind k uploaded by other stores and not yet taken down by this one, with their lines.</summary>
    Private Function DownDocs(k As Integer, store As String) As DataSet
        Dim name = Docs(k, 1), link = Docs(k, 3)
        Dim heads = Out(name, Function(r) r(HqStore).ToString() <> store AndAlso Not Downloaded(r, store))
        Dim ids As New HashSet(Of String)(heads.AsEnumerable().Select(Function(r) r("s_ID").ToString()))
        Dim lines = Out(name & "_ct", Function(r) Not r.Table.Columns.Contains(link) OrElse ids.Contains(r(link).ToString()))
        If Not lines.Columns.Contains(link) Then lines.Columns.Add(link, GetType(String))
        ' The names the branch's list of head-office documents reads, taken from the branch's own columns.
        AddAs(heads, "NumberID", GetType(String), "s_Number", "s_Order_ID", "s_Import_ID", "s_NumberID", "s_ID")
        AddAs(heads, "s_Object_ID", GetType(String), "s_ObjectID")
        AddAs(heads, "KiHanTT", GetType(String), "i_TermID", "s_PaymentTerm")
        AddAs(heads, "EmpID", GetType(String), "s_Employee_ID", "s_EmployeeID")
        AddAs(heads, "fVAT", GetType(Double), "f_VAT", "f_Vat")
        AddAs(heads, "fDiscount", GetType(Double), "f_Discount", "f_Deduction")
        AddAs(lines, "s_Product_ID", GetType(String), "Product_ID")
        AddAs(lines, "s_Unit", GetType(String), "Unit")
        AddAs(lines, "f_Quantity", GetType(Double), "f_Qty", "f_Quantity1")
        AddAs(lines, "m_Price", GetType(Double), "m_UnitPrice", "m_Price1")
        AddAs(lines, "f_Discount", GetType(Double), "f_Deduction")
        AddAs(lines, "m_Discount", GetType(Double), "m_Deduction")
        AddAs(lines, "f_Convert", GetType(Double), "f_Exchange", "f_ConvertedQuantity")
        heads.AcceptChanges()
        lines.AcceptChanges()
        Return Pack(heads, lines)
    End Function

    ''' <summary>Adds column name when missing, filled from the first of the given columns that exists (else 0 or "").</summary>
    Private Shared Sub AddAs(t As DataTable, name As String, type As Type, ParamArray sources() As String)
        If t.Columns.Contains(name) Then Return
        Dim src = sources.FirstOrDefault(Function(s) t.Columns.Contains(s))
        t.Columns.Add(name, type)
        For Each r As DataRow In t.Rows
            Dim v = If(src Is Nothing, DBNull.Value, r(src))
            If IsDBNull(v) OrElse v.ToString() = "" Then v = If(type Is GetType(Double), CObj(0.0), "")
            r(name) = Convert.ChangeType(v, type)
        Next
    End Sub

    ''' <summary>Count products from start on with every lookup table, and the lines of those products only.</summary>
    Private Function Products(start As Integer, count As Integer) As DataSet
        Dim ds As New DataSet("NewDataSet")
        Dim prods = Out("hanghoa", Nothing, "ls_Products")
        For i = prods.Rows.Count - 1 To 0 Step -1
            If i < start OrElse i >= start + CLng(count) Then prods.Rows.RemoveAt(i)
        Next
        Dim ids As New HashSet(Of String)(prods.AsEnumerable().Select(Function(r) r("s_ID").ToString()))
        ds.Tables.Add(prods)
        For i = 1 To ProductTables.Length - 1
            Dim link = ProductLinks(i)
            Dim byProduct = link.EndsWith("Product_ID")
            Dim t = Out(StoreName(ProductTables(i)), Function(r) Not byProduct OrElse Not r.Table.Columns.Contains(link) OrElse ids.Contains(r(link).ToString()), ProductTables(i))
            If Not t.Columns.Contains(link) Then t.Columns.Add(link, GetType(String))
            ds.Tables.Add(t)
        Next
        Return ds
    End Function

    Private Function CountDown(store As String) As DataSet
        Dim t As New DataTable("CountDownLoad")
        t.Columns.Add("ten", GetType(String))
        t.Columns.Add("c", GetType(Integer))
        For k = 0 To Docs.GetLength(0) - 1
            If Docs(k, 4) = "" Then Continue For
            t.Rows.Add(Docs(k, 4), DownDocs(k, store).Tables(0).Rows.Count)
        Next
        Return Pack(t)
    End Function

    Private Function AllRecord() As DataSet
        Dim t As New DataTable("AllRecord")
        t.Columns.Add("sFun", GetType(String))
        t.Columns.Add("c", GetType(Integer))
        For Each name In Counted
            t.Rows.Add(name, If(Data.Tables(name) Is Nothing, 0, Data.Tables(name).Rows.Count))
        Next
        Return Pack(t)
    End Function
#End Region
End Class
