' Moves records between the local TorbeVia database and the www service for the store in
' m_StoreID. Each Upload method reads pending rows through a BLL or DAL class, sends them with the
' store ID, and calls the local state update for each row the reply flags as sent. Each Download
' or Dowload method reads a DataSet from www, turns its rows into model objects through the
' SetInfo helpers, and writes them with UPDATEDB or UPDATEDB_HQ. One of the two constructors runs
' first to configure clsInit. The begin-stock and product uploads go in batches of 500 rows, and
' the product catalogue is downloaded in pages of 500.
Imports TorbeVia.Model
Imports TorbeVia.BLL
Imports TorbeVia.DAL
Imports System.Windows.Forms
''' <summary>
''' Declares no fields of its own. Every method reads shared members such as www, m_StoreID and
''' m_UpdateCodeSystem, so all instances act on the same store settings. Methods with a Try block
''' turn an exception into False or Nothing, most of them after a message box. The three begin
''' uploads have no Try block.
''' </summary>
Public Class ClsUpload
    ''' <summary>
    ''' Passed straight to each GetlistUpload to choose which rows are sent. In the document
    ''' uploads, All and NoneSend also send objects with the same case. OneNumber, used together
    ''' with ID, sends only the object linked to the first returned row.
    ''' </summary>
    Public Enum CaseSend
        All = 0
        NoneSend = 1
        OneNumber = 2

    End Enum
    ''' <summary>
    ''' Selects which of the three downloaded tables DowloadDiaDanh writes. Tatca writes tables 0, 1
    ''' and 2 in that order, QuocGia writes table 0, TinhThanh table 1 and QuanHuyen table 2. The
    ''' last two also write their parent table when a parent row is not found locally.
    ''' </summary>
    Public Enum DiaDanh
        Tatca = 0
        QuocGia = 1
        TinhThanh = 2
        QuanHuyen = 3
    End Enum
    ''' <summary>
    ''' Configures a direct database connection through clsInit.SetInfoConnectDB, then stores this
    ''' instance in clUpload. Constructing a later instance replaces that reference.
    ''' </summary>
    Public Sub New(ByVal SRV As String, ByVal UID As String, ByVal PWD As String, ByVal DB As String)
        Dim cls As New clsInit
        cls.SetInfoConnectDB(SRV, UID, PWD, DB)
        clUpload = Me
    End Sub
    ''' <summary>
    ''' Configures the service address and store through clsInit.InitURL instead of database
    ''' credentials. Like the other constructor, it replaces clUpload with this instance.
    ''' </summary>
    Public Sub New(ByVal URL As String, ByVal Store_ID As String)
        Dim cls As New clsInit
        cls.InitURL(URL, Store_ID)
        clUpload = Me
    End Sub
    Public Function CheckStore(ByVal Store_ID As String) As Boolean
        Try
            Return www.CheckStoreID(Store_ID)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
    ''' <summary>
    ''' Same check for the configured m_StoreID, but an exception is swallowed without any message.
    ''' A failed call and a rejected store therefore both give False.
    ''' </summary>
    Public Function CheckStore() As Boolean
        Try
            Return www.CheckStoreID(m_StoreID)
        Catch ex As Exception

        End Try
    End Function
#Region "Begin Product"
    ''' <summary>
    ''' Builds the four-column batch table sent by UploadBeginProduct. Its name BeginProduct is what
    ''' UploadBeginProduct removes from the DataSet before adding each batch, so the name and these
    ''' columns must stay in step with the copy loop there.
    ''' </summary>
    Private Function CreateTableBeginProduct() As DataTable
        Dim table As New DataTable
        table.TableName = "BeginProduct"
        table.Columns.Clear()
        table.Columns.Add("s_ID", GetType(String))
        table.Columns.Add("s_Unit", GetType(String))
        table.Columns.Add("f_QuantityBegin", GetType(Double))
        table.Columns.Add("Total", GetType(Double))
        Return table
    End Function
    Public Function UploadBeginProduct() As Boolean
        Try
            Dim Dal As New TorbeVia.DAL.DALMPr_Product_Store
            Dim ds As DataSet = Dal.GetListUpload()
            ' tableImport keeps its own reference to the source rows, so the loop keeps reading
            ' them while the tables inside ds are swapped below.
            Dim tableImport As DataTable = ds.Tables(0)
            Dim table As DataTable = CreateTableBeginProduct()
            Dim count As Integer = 0
            ' A batch is flushed when 500 rows have gathered or the last source row is reached.
            ' For 1201 source rows, flushes happen at i = 499 and i = 999 with 500 rows each, then
            ' at i = 1200 with the remaining 201 rows: three calls in all.
            For i As Integer = 0 To tableImport.Rows.Count - 1
                count += 1
                Dim dr As DataRow = table.NewRow
                dr("s_ID") = tableImport.Rows(i)("s_ID")
                dr("s_Unit") = tableImport.Rows(i)("s_Unit")
                dr("f_QuantityBegin") = tableImport.Rows(i)("f_QuantityBegin")
                dr("Total") = tableImport.Rows(i)("Total")
                table.Rows.Add(dr)
                If count = 500 Or i = tableImport.Rows.Count - 1 Then
                    count = 0
                    ' Removing the table named BeginProduct before adding the current batch leaves
                    ' ds with only one table of that name. From the second flush on, the table
                    ' removed is the batch added on the previous flush, because each new batch
                    ' table carries the same name.
                    ds.Tables.Remove("BeginProduct")
                    Dim dsback As New DataSet
                    ds.Tables.Add(table)
                    ' The whole DataSet goes to www together with m_StoreID, so any other tables
                    ' still in ds travel with every batch.
                    If www.UploadProductBegin(ds, m_StoreID) Then
                        ' A fresh table is created only after success, so rows already accepted
                        ' are not resent with the next batch. A rejection leaves the method before
                        ' any reset.
                        table = CreateTableBeginProduct()
                    Else
                        Return False
                    End If
                End If

            Next
            Return True

        Catch ex As Exception
            ' The message is shown and the function ends without Return, so the caller gets False.
            MessageBox.Show(ex.Message)
        End Try
    End Function
#End Region
#Region "OBJECT"

    ''' <summary>
    ''' Reads the objects selected by nCase and ID, sends them with m_StoreID, and calls
    ''' UpdateIsSendHQ for each s_ID that the reply flags with b_IsSend true. A Nothing list or a
    ''' Nothing reply returns False before any row is marked.
    ''' </summary>
    Public Function UploadObject(ByVal nCase As CaseSend, Optional ByVal ID As String = "") As Boolean
        Try
            Dim db As New TorbeVia.BLL.BObject
            Dim ds As DataSet = db.GetlistUpload(nCase, ID)
            If ds Is Nothing Then Return False
            ds = www.UploadObject(ds, m_StoreID)
            If ds Is Nothing Then Return False
            ' Only the first table of the reply is examined. Rows whose b_IsSend is false or null
            ' are left unmarked locally.
            Dim row As DataRow() = ds.Tables(0).Select("b_IsSend=true")
            For Each dr As DataRow In row
                db.UpdateIsSendHQ(dr.Item("s_ID"))
            Next
            ' True only when every row in the reply is flagged. For a reply of 10 rows with 8
            ' flagged, those 8 are marked and the result is False; an empty reply table gives 0 =
            ' 0 and True.
            If row.Length <> ds.Tables(0).Rows.Count Then Return False Else Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
#End Region
#Region "Import"
    ''' <summary>
    ''' Runs the same send-and-mark cycle as UploadObject for imports, preceded by an object upload.
    ''' The Boolean returned by UploadObject is not checked, so an object failure does not stop the
    ''' import upload.
    ''' </summary>
    Public Function UploadImport(ByVal nCase As CaseSend, Optional ByVal ID As String = "") As Boolean
        Try
            Dim db As New BImports
            Dim ds As DataSet = db.GetlistUpload(nCase, ID)
            If ds Is Nothing Then Return False
            ' For All and NoneSend, every object matching the same case is sent. Otherwise only
            ' the s_Object_ID of the first import row is sent, and nothing is sent when that value
            ' is empty or the list has no rows.
            If nCase = CaseSend.All Or nCase = CaseSend.NoneSend Then
                UploadObject(nCase)
            Else
                If ds.Tables(0).Rows.Count > 0 Then
                    Dim objectID As String = IsNull(ds.Tables(0).Rows(0)("s_Object_ID"), "")
                    If objectID <> "" Then
                        UploadObject(CaseSend.OneNumber, objectID)
                    End If
                End If
            End If
            ' ds is replaced by the reply. From here on only the reply's first table is read, for
            ' the b_IsSend flags.
            ds = www.UploadImport(ds, m_StoreID)
            If ds Is Nothing Then Return False
            Dim row As DataRow() = ds.Tables(0).Select("b_IsSend=true")
            For Each dr As DataRow In row
                db.UpdateIsSendHQ(dr.Item("s_ID"))
            Next
            ' Same rule as in UploadObject: any returned row left unflagged makes the result
            ' False, even though the flagged rows have already been marked.
            If row.Length <> ds.Tables(0).Rows.Count Then Return False Else Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
#End Region
#Region "PurchaseImport"
    Public Function UploadPurchaseImport(ByVal nCase As CaseSend, Optional ByVal ID As String = "") As Boolean
        Try
            Dim db As New BLS_PurchaseImport
            Dim ds As DataSet = db.GetlistUpload(nCase, ID)
            If ds Is Nothing Then Return False
            ' With OneNumber only the first purchase row's s_Object_ID is sent, so objects
            ' referenced by later rows in the same list are not sent here.
            If nCase = CaseSend.All Or nCase = CaseSend.NoneSend Then
                UploadObject(nCase)
            Else
                If ds.Tables(0).Rows.Count > 0 Then
                    Dim objectID As String = IsNull(ds.Tables(0).Rows(0)("s_Object_ID"), "")
                    If objectID <> "" Then UploadObject(CaseSend.OneNumber, objectID)
                End If
            End If
            ds = www.UploadPurchaseImport(ds, m_StoreID)
            If ds Is Nothing Then Return False
            Dim row As DataRow() = ds.Tables(0).Select("b_IsSend=true")
            For Each dr As DataRow In row
                db.UpdateIsSendHQ(dr.Item("s_ID"))
            Next
            If row.Length <> ds.Tables(0).Rows.Count Then Return False Else Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
#End Region
#Region "PurchaseOrder"
    ''' <summary>
    ''' Same flow as UploadImport for purchase orders. The reply is filtered on b_isSend=True, and
    ''' each flagged s_ID is passed to BPurchaseOrder.UpdateIsSendHQ.
    ''' </summary>
    Public Function UploadPurchaseOrder(ByVal nCase As CaseSend, Optional ByVal ID As String = "") As Boolean
        Try
            Dim db As New BPurchaseOrder
            Dim ds As DataSet = db.GetlistUpload(nCase, ID)
            If ds Is Nothing Then Return False
            If nCase = CaseSend.All Or nCase = CaseSend.NoneSend Then
                UploadObject(nCase)
            Else
                If ds.Tables(0).Rows.Count > 0 Then
                    Dim objectID As String = IsNull(ds.Tables(0).Rows(0)("s_Object_ID"), "")
                    If objectID <> "" Then UploadObject(CaseSend.OneNumber, objectID)
                End If
            End If
            ds = www.UploadPurchaseOrder(ds, m_StoreID)
            If ds Is Nothing Then Return False
            Dim row As DataRow() = ds.Tables(0).Select("b_isSend=True")
            For Each dr As DataRow In row
                db.UpdateIsSendHQ(dr.Item("s_ID"))
            Next

            If row.Length <> ds.Tables(0).Rows.Count Then Return False Else Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
#End Region
#Region "Quote"
    ''' <summary>
    ''' Same flow as UploadImport for quotes, with BLS_Quote supplying the list and receiving the
    ''' sent marks for the rows the reply flags.
    ''' </summary>
    Public Function UploadQuote(ByVal nCase As CaseSend, Optional ByVal ID As String = "") As Boolean
        Try
            Dim db As New BLS_Quote
            Dim ds As DataSet = db.GetlistUpload(nCase, ID)
            If ds Is Nothing Then Return False
            If nCase = CaseSend.All Or nCase = CaseSend.NoneSend Then
                UploadObject(nCase)
            Else
                If ds.Tables(0).Rows.Count > 0 Then
                    Dim objectID As String = IsNull(ds.Tables(0).Rows(0)("s_Object_ID"), "")
                    If objectID <> "" Then UploadObject(CaseSend.OneNumber, objectID)
                End If
            End If
            ds = www.UploadQuote(ds, m_StoreID)
            If ds Is Nothing Then Return False
            Dim row As DataRow() = ds.Tables(0).Select("b_isSend=True")
            For Each dr As DataRow In row
                db.UpdateIsSendHQ(dr.Item("s_ID"))
            Next

            If row.Length <> ds.Tables(0).Rows.Count Then Return False Else Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
#End Region
#Region "Order"
    ''' <summary>
    ''' Differs from the other document uploads in three places. The object reference is read from
    ''' s_ObjectID, the reply is filtered on a column named b3, and each row's s_TableName is passed
    ''' to UpdateIsSendHQ along with its s_ID.
    ''' </summary>
    Public Function UploadOrder(ByVal nCase As CaseSend, Optional ByVal ID As String = "") As Boolean
        Try
            Dim db As New BOrder
            Dim ds As DataSet = db.GetlistUpload(nCase, ID)
            If ds Is Nothing Then Return False
            If nCase = CaseSend.All Or nCase = CaseSend.NoneSend Then
                UploadObject(nCase)
            Else
                If ds.Tables(0).Rows.Count > 0 Then
                    ' The column here is s_ObjectID, without the underscore used by the import,
                    ' purchase and quote lists.
                    Dim objectID As String = IsNull(ds.Tables(0).Rows(0)("s_ObjectID"), "")
                    If objectID <> "" Then UploadObject(CaseSend.OneNumber, objectID)
                End If
            End If

            ds = www.UploadOrder(ds, m_StoreID)
            If ds Is Nothing Then Return False
            ' Rows are chosen by b3 rather than b_IsSend, so the reply's first table must carry a
            ' b3 column for the Select to run.
            Dim row As DataRow() = ds.Tables(0).Select("b3=true")
            For Each dr As DataRow In row
                db.UpdateIsSendHQ(dr.Item("s_ID"), dr.Item("s_TableName"))
            Next

            ' The result still compares the flagged count with all rows in the reply's first
            ' table.
            If row.Length <> ds.Tables(0).Rows.Count Then Return False Else Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
#End Region
#Region "OtherOrder"
    ''' <summary>
    ''' Sends other orders without any object upload first. Marking and the result follow
    ''' UploadObject exactly.
    ''' </summary>
    Public Function UploadOrderOther(ByVal nCase As CaseSend, Optional ByVal ID As String = "") As Boolean
        Try
            Dim db As New TorbeVia.BLL.BOtherOrder
            Dim ds As DataSet = db.GetlistUpload(nCase, ID)
            If ds Is Nothing Then Return False
            ds = www.UploadOrderOther(ds, m_StoreID)
            If ds Is Nothing Then Return False
            Dim row As DataRow() = ds.Tables(0).Select("b_IsSend=true")
            For Each dr As DataRow In row
                db.UpdateIsSendHQ(dr.Item("s_ID"))
            Next
            If row.Length <> ds.Tables(0).Rows.Count Then Return False Else Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
#End Region
#Region "OtherImport"
    Public Function UploadOtherImport(ByVal nCase As CaseSend, Optional ByVal ID As String = "") As Boolean
        Try
            Dim db As New TorbeVia.BLL.BOtherImport
            Dim ds As DataSet = db.GetlistUpload(nCase, ID)
            If ds Is Nothing Then Return False
            ds = www.UploadImportOrther(ds, m_StoreID)
            If ds Is Nothing Then Return False
            Dim row As DataRow() = ds.Tables(0).Select("b_IsSend=true")
            For Each dr As DataRow In row
                db.UpdateIsSendHQ(dr.Item("s_ID"))
            Next
            If row.Length <> ds.Tables(0).Rows.Count Then Return False Else Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
#End Region
#Region "ImportReturn"
    ''' <summary>
    ''' Sends import returns with no object upload first. The result is True only when every reply
    ''' row is flagged as sent.
    ''' </summary>
    Public Function UploadImportReturn(ByVal nCase As CaseSend, Optional ByVal ID As String = "") As Boolean
        Try
            Dim db As New BImportReturns
            Dim ds As DataSet = db.GetlistUpload(nCase, ID)
            If ds Is Nothing Then Return False
            ds = www.UploadImportReturn(ds, m_StoreID)
            If ds Is Nothing Then Return False
            Dim row As DataRow() = ds.Tables(0).Select("b_IsSend=true")
            For Each dr As DataRow In row
                db.UpdateIsSendHQ(dr.Item("s_ID"))
            Next

            If row.Length <> ds.Tables(0).Rows.Count Then Return False Else Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
#End Region
#Region "OrderReturn"
    Public Function UploadOrderReturn(ByVal nCase As CaseSend, Optional ByVal ID As String = "") As Boolean
        Try
            Dim db As New BOrderReturns
            Dim ds As DataSet = db.GetlistUpload(nCase, ID)
            If ds Is Nothing Then Return False
            ds = www.UploadOrderReturn(ds, m_StoreID)
            If ds Is Nothing Then Return False
            Dim row As DataRow() = ds.Tables(0).Select("b_IsSend=true")
            For Each dr As DataRow In row
                db.UpdateIsSendHQ(dr.Item("s_ID"))
            Next
            If row.Length <> ds.Tables(0).Rows.Count Then Return False Else Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
#End Region
#Region "Delete"
    ''' <summary>
    ''' Passes only the ID, like DeleteIncome, DeleteOutcome and DelTransCur; the other delete
    ''' wrappers also pass m_StoreID.
    ''' </summary>
    Public Function DelCurrency(ByVal ID As String) As Boolean
        Try
            Return www.DelCurrency(ID)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
    ''' <summary>
    ''' Each of these delete wrappers forwards the ID and m_StoreID to the matching www call. An
    ''' exception becomes a message box and a False result.
    ''' </summary>
    Public Function DelPurchaseImport(ByVal ID As String) As Boolean
        Try
            Return www.DelPurchaseImport(ID, m_StoreID)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Function
    Public Function DelPurchaseOrder(ByVal ID As String) As Boolean
        Try
            Return www.DelPurchaseOrder(ID, m_StoreID)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
    Public Function DelOrder(ByVal ID As String) As Boolean
        Try
            Return www.DelOrder(ID, m_StoreID)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
    Public Function DelQuote(ByVal ID As String) As Boolean
        Try
            Return www.DelQuote(ID, m_StoreID)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
    Public Function DelImport(ByVal ID As String) As Boolean
        Try
            Return www.DelImport(ID, m_StoreID)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
    Public Function DelOrderOther(ByVal ID As String) As Boolean
        Try
            Dim db As New BOtherOrder
            If db.CheckNumberIsDownLoad(ID) Then
                Return UpdateDownloadOrder(ID, False)
            Else
                Return www.DelOrderOther(ID, m_StoreID)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
    Public Function DelImportOrther(ByVal ID As String) As Boolean
        Try
            Dim db As New BOtherImport
            If db.CheckNumberIsDownLoad(ID) Then
                Return UpdateDownLoadImport(ID, False)
            Else
                Return www.DelImportOrther(ID, m_StoreID)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
    Public Function DelObject(ByVal ID As String) As Boolean
        Try
            Return www.DelObject(ID, m_StoreID)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
    Public Function DelImportReturn(ByVal ID As String) As Boolean
        Try
            Return www.DelImportReturn(ID, m_StoreID)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function

    Public Function DelOrderReturn(ByVal ID As String) As Boolean
        Try
            Return www.DelOrderReturn(ID, m_StoreID)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function

#End Region
#Region "Download Product From HQ"
    ''' <summary>
    ''' Pulls the product catalogue page by page after resetting www's index. Each page's lookups
    ''' are written before its products, so each product is checked against the lookups in the same
    ''' page. A non-empty id limits product writes to that s_ID, while every page's branches,
    ''' groups, colours and levels are still written. A missing page or failed write returns False
    ''' at once, leaving earlier pages in place.
    ''' </summary>
    Public Function DownloadProduct(Optional ByVal id As String = "") As Boolean
        Try
            ' ResetIndexProduct must succeed before counting and paging; its failure ends the
            ' download with False.
            If Not www.ResetIndexProduct Then Return False
            Dim count As Integer = www.CountProduct
            ' i is the start offset passed to DownLoadProductIndex. For CountProduct = 1234, the
            ' pages start at 0, 500 and 1000. A count of 0 runs no page and returns True.
            For i As Integer = 0 To count - 1 Step 500
                Dim ds As DataSet = www.DownLoadProductIndex(i)
                If ds Is Nothing Then Return False
                Dim tableProduct As DataTable = ds.Tables("ls_Products")
                Dim tableGroupProduct As DataTable = ds.Tables("LS_ProductGroups")
                Dim tableBranchProduct As DataTable = ds.Tables("LS_BranchProduct")
                Dim bpp As New BBranchProduct
                Dim bg As New BProductGroup
                Dim bp As New BProduct

                ' Branch products are inserted only when CheckExist finds no local s_ID, so
                ' existing local rows keep their values. The same test applies to groups below.
                For Each dr As DataRow In tableBranchProduct.Rows
                    Dim db As MBranchProduct = bpp.SetInfo(dr, tableBranchProduct)
                    If Not bpp.CheckExist(db.s_ID, False) Then
                        If Not bpp.UPDATEDB(db, False) Then Return False
                    End If
                Next


                For Each dr As DataRow In tableGroupProduct.Rows
                    Dim db As MLS_ProductGroups = bg.SetInfo(dr, tableGroupProduct)
                    If Not bg.CheckExist(db.s_ID, False) Then
                        If Not bg.UPDATEDB(db, False) Then Return False
                    End If
                Next
                ' Colours and levels are written on every page without an existence test, so rows
                ' repeated across pages are written again each time.
                Dim blc As New BLS_color
                Dim tablecolor As DataTable = ds.Tables("LS_Color")
                For Each dr As DataRow In tablecolor.Rows
                    Dim objColor As MLS_color = SetInfo_Color(dr)
                    If Not blc.UPDATEDB(objColor) Then Return False
                Next
                Dim beb As New B_LevelProduct
                Dim tableLevelProduct As DataTable = ds.Tables("LS_LevelProduct")
                For Each dr As DataRow In tableLevelProduct.Rows
                    Dim objLevel As M_LevelProduct = SetInfoLeveProduct(dr)
                    If Not beb.UPDATEDB(objLevel) Then Return False
                Next
                Dim tableDvSanPham As DataTable = ds.Tables("PR_Product_Units")
                Dim tableCheSanPham As DataTable = ds.Tables("PR_MakeProduct")
                Dim tableColer As DataTable = ds.Tables("PR_Product_Color")
                Dim tableUnitPrice As DataTable = ds.Tables("PR_Product_UnitPrices")
                Dim tablePackage As DataTable = ds.Tables("PR_PacKage")
                Dim tablePhoto As DataTable = ds.Tables("PR_PhotoProducts")
                Dim dr_Product As DataRow()
                ' s_ID<>'' skips rows with an empty key. When id is given, the second Select
                ' replaces that list with the rows matching id. Doubling the quotes keeps the
                ' value a single literal in the filter expression.
                dr_Product = tableProduct.Select("s_ID<>''")
                If id <> "" Then dr_Product = tableProduct.Select("s_ID='" & id.Replace("'", "''") & "'")
                For Each dr In dr_Product
                    Dim objPR As MProduct = bp.SetInfo(dr)
                    objPR.b_isSend = True
                    Dim objdr As DataRow()
                    ' The colour ID is checked against the s_ID of this page's
                    ' LS_Color rows and cleared when none matches.
                    objdr = tablecolor.Select("s_ID='" & objPR.s_Color_ID.Replace("'", "''") & "'")
                    If objdr.Length = 0 Then objPR.s_Color_ID = ""
                    objdr = tableLevelProduct.Select("s_ID='" & objPR.s_Level_ID.Replace("'", "''") & "'")
                    If objdr.Length = 0 Then objPR.s_Level_ID = ""
                    ' Each child list is gathered by Select on the product key within this page's
                    ' tables. Product_ID is the key column for colours and s_Product_ID for the
                    ' others. No match gives an empty list from the SetInfo helper.
                    objdr = tableDvSanPham.Select("s_Product_ID='" & objPR.s_ID.Replace("'", "''") & "'")
                    objPR.ArrUnit = SetInfoUnit(objdr)
                    objdr = tableCheSanPham.Select("s_Product_ID='" & objPR.s_ID.Replace("'", "''") & "'")
                    objPR.ArrMakeProduct = SetInfoMakeProduct(objdr)
                    objdr = tableColer.Select("Product_ID='" & objPR.s_ID.Replace("'", "''") & "'")
                    objPR.ArrColor = SetInfoColor(objdr)
                    objdr = tablePackage.Select("s_Product_ID='" & objPR.s_ID.Replace("'", "''") & "'")
                    objPR.ArrPackage = SetInfoPackage(objdr)
                    objdr = tableUnitPrice.Select("s_Product_ID='" & objPR.s_ID.Replace("'", "''") & "'")
                    objPR.ArrUnitPrice = SetInfoUnitPrice(objdr)
                    objdr = tablePhoto.Select("s_Product_ID='" & objPR.s_ID.Replace("'", "''") & "'")
                    ' Only the first matching photo row is used. Without a match, Photo stays as
                    ' SetInfo left it.
                    If objdr.Length > 0 Then objPR.Photo = SetInfoPhotoProduct(objdr(0))
                    ' ArrPrice is cleared before the write, and b_isSend was forced True above.
                    ' m_UpdateCodeSystem is passed through unchanged, as in the other download
                    ' writers.
                    objPR.ArrPrice = Nothing
                    If Not bp.UPDATEDB(objPR, m_UpdateCodeSystem) Then
                        Return False
                    End If
                Next
            Next
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
    Public Function DownloadProduct_OLD() As Boolean
        Try
            Dim ds As DataSet = www.DownLoadProduct()
            If ds Is Nothing Then Return False

            Dim tableProduct As DataTable = ds.Tables("ls_Products")
            Dim tableGroupProduct As DataTable = ds.Tables("LS_ProductGroups")
            Dim tableBranchProduct As DataTable = ds.Tables("LS_BranchProduct")
            Dim bpp As New BBranchProduct
            Dim bg As New BProductGroup
            Dim bp As New BProduct

            ' Every branch and group row is written through UPDATEDB, so local rows with the same
            ' keys go through UPDATEDB as well.
            For Each dr As DataRow In tableBranchProduct.Rows
                Dim db As MBranchProduct = bpp.SetInfo(dr, tableBranchProduct)
                If Not bpp.UPDATEDB(db, False) Then Return False
            Next


            For Each dr As DataRow In tableGroupProduct.Rows
                Dim db As MLS_ProductGroups = bg.SetInfo(dr, tableGroupProduct)
                If Not bg.UPDATEDB(db, False) Then Return False
            Next
            Dim blc As New BLS_color
            Dim tablecolor As DataTable = ds.Tables("LS_Color")
            For Each dr As DataRow In tablecolor.Rows
                Dim objColor As MLS_color = SetInfo_Color(dr)
                If Not blc.UPDATEDB(objColor) Then Return False
            Next
            Dim beb As New B_LevelProduct
            Dim tableLevelProduct As DataTable = ds.Tables("LS_LevelProduct")
            For Each dr As DataRow In tableLevelProduct.Rows
                Dim objLevel As M_LevelProduct = SetInfoLeveProduct(dr)
                If Not beb.UPDATEDB(objLevel) Then Return False
            Next
            Dim tableDvSanPham As DataTable = ds.Tables("PR_Product_Units")
            Dim tableCheSanPham As DataTable = ds.Tables("PR_MakeProduct")
            Dim tableColer As DataTable = ds.Tables("PR_Product_Color")
            Dim tableUnitPrice As DataTable = ds.Tables("PR_Product_UnitPrices")
            Dim tablePackage As DataTable = ds.Tables("PR_PacKage")
            Dim tablePhoto As DataTable = ds.Tables("PR_PhotoProducts")
            ' All products are written unfiltered. Colour and level keys are cleared when they are
            ' not found in the same set, as in DownloadProduct.
            For Each dr As DataRow In tableProduct.Rows
                Dim objPR As MProduct = bp.SetInfo(dr)
                objPR.b_isSend = True
                Dim objdr As DataRow()
                objdr = tablecolor.Select("s_ID='" & objPR.s_Color_ID.Replace("'", "''") & "'")
                If objdr.Length = 0 Then objPR.s_Color_ID = ""
                objdr = tableLevelProduct.Select("s_ID='" & objPR.s_Level_ID.Replace("'", "''") & "'")
                If objdr.Length = 0 Then objPR.s_Level_ID = ""
                objdr = tableDvSanPham.Select("s_Product_ID='" & objPR.s_ID.Replace("'", "''") & "'")
                objPR.ArrUnit = SetInfoUnit(objdr)
                objdr = tableCheSanPham.Select("s_Product_ID='" & objPR.s_ID.Replace("'", "''") & "'")
                objPR.ArrMakeProduct = SetInfoMakeProduct(objdr)
                objdr = tableColer.Select("Product_ID='" & objPR.s_ID.Replace("'", "''") & "'")
                objPR.ArrColor = SetInfoColor(objdr)
                objdr = tablePackage.Select("s_Product_ID='" & objPR.s_ID.Replace("'", "''") & "'")
                objPR.ArrPackage = SetInfoPackage(objdr)
                objdr = tableUnitPrice.Select("s_Product_ID='" & objPR.s_ID.Replace("'", "''") & "'")
                objPR.ArrUnitPrice = SetInfoUnitPrice(objdr)
                objdr = tablePhoto.Select("s_Product_ID='" & objPR.s_ID.Replace("'", "''") & "'")
                If objdr.Length > 0 Then objPR.Photo = SetInfoPhotoProduct(objdr(0))
                objPR.ArrPrice = Nothing
                If Not bp.UPDATEDB(objPR, m_UpdateCodeSystem) Then
                    Return False
                End If
            Next
            ' tableLevelProduct is reused to hold Ls_PriceLevel, since the product-level rows are
            ' not read again after the product loop.
            tableLevelProduct = ds.Tables("Ls_PriceLevel")
            Dim tableDetailPriceLevel As DataTable = ds.Tables("PR_PriceLevel_Detail")
            Dim bll As New BPriceLevel
            For Each dr As DataRow In tableLevelProduct.Rows
                Dim objPriceLevel As MLS_PriceLevel = SetInfoPriceLevel(dr)
                ' Details are attached to each price level by s_PriceLevel_ID. UPDATEDB receives
                ' the literal Download as its second argument.
                Dim drDetail As DataRow() = tableDetailPriceLevel.Select("s_PriceLevel_ID='" & objPriceLevel.s_ID.Replace("'", "''") & "'")
                objPriceLevel.arrDetail = SetInfoDetailPriceLevel(drDetail)
                If Not bll.UPDATEDB(objPriceLevel, "Download") Then Return False
            Next
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
#End Region
#Region "Upload Product"
    ''' <summary>
    ''' Defines the batch table that UploadProduct sends. It is named ls_Products so it can replace
    ''' the source table of that name in the DataSet. Column names and types must match the copy
    ''' block in UploadProduct, or an assignment there will throw.
    ''' </summary>
    Private Function CreateTableProduct() As DataTable
        Dim table As New DataTable
        table.TableName = "ls_Products"
        table.Columns.Clear()
        table.Columns.Add("s_ID", GetType(String))
        table.Columns.Add("s_Product_ID", GetType(String))
        table.Columns.Add("s_Name", GetType(String))
        table.Columns.Add("s_SName", GetType(String))
        table.Columns.Add("s_Unit", GetType(String))
        table.Columns.Add("m_UnitPrice", GetType(Double))
        table.Columns.Add("f_UnitPrice", GetType(Double))
        table.Columns.Add("s_Specification", GetType(String))
        table.Columns.Add("s_Quantification", GetType(String))
        table.Columns.Add("m_UnitPurchase", GetType(Double))
        table.Columns.Add("s_Color", GetType(String))
        table.Columns.Add("f_MinInstock", GetType(Double))
        table.Columns.Add("f_MaxInstock", GetType(Double))
        table.Columns.Add("s_Note", GetType(String))
        table.Columns.Add("i_Ordinal", GetType(Integer))
        table.Columns.Add("s_ProductGroupID", GetType(String))
        table.Columns.Add("i_nOrverDate", GetType(Integer))
        table.Columns.Add("b_IsMaterial", GetType(Boolean))
        table.Columns.Add("b_IsEndProduct", GetType(Boolean))
        table.Columns.Add("b_IsService", GetType(Boolean))
        table.Columns.Add("f_taxImport", GetType(Double))
        table.Columns.Add("f_taxExcise", GetType(Double))
        table.Columns.Add("f_taxVAT", GetType(Double))
        table.Columns.Add("b_isTax", GetType(Boolean))
        table.Columns.Add("s_NoteImport", GetType(String))
        table.Columns.Add("s_NoteOrder", GetType(String))
        table.Columns.Add("b_Visible", GetType(Boolean))
        table.Columns.Add("f_TemplNum", GetType(Double))
        table.Columns.Add("f_NumEndPro", GetType(Double))
        table.Columns.Add("s_Object_ID", GetType(String))
        table.Columns.Add("b_Stock", GetType(Boolean))
        table.Columns.Add("s_UserCreate", GetType(String))
        table.Columns.Add("dt_Create", GetType(DateTime))
        table.Columns.Add("s_UserEdit", GetType(String))
        table.Columns.Add("dt_LastUpdate", GetType(DateTime))
        table.Columns.Add("f_Discount", GetType(Double))
        table.Columns.Add("s_Level_ID", GetType(String))
        table.Columns.Add("s_Color_ID", GetType(String))
        table.Columns.Add("isSerial", GetType(Boolean))
        table.Columns.Add("s_NoteTemp", GetType(String))
        table.Columns.Add("ItemCode", GetType(String))
        table.Columns.Add("b_isSend", GetType(Boolean))
        table.Columns.Add("dt_DateSend", GetType(DateTime))
        Return table
    End Function
    ''' <summary>
    ''' Builds an unnamed product-unit table. It holds the unit fields that SetInfoUnit reads, plus
    ''' i_Ordinal and b_NumberOne.
    ''' </summary>
    Private Function CreateProdutUnit() As DataTable
        Dim table As New DataTable
        table.Columns.Clear()
        table.Columns.Add("s_ID", GetType(String))
        table.Columns.Add("s_Product_ID", GetType(String))
        table.Columns.Add("s_Unit", GetType(String))
        table.Columns.Add("f_ConvertedQuantity", GetType(Double))
        table.Columns.Add("s_Note", GetType(String))
        table.Columns.Add("i_Ordinal", GetType(Integer))
        table.Columns.Add("b_DefaultOrders", GetType(Boolean))
        table.Columns.Add("b_DefaultImport", GetType(Boolean))
        table.Columns.Add("b_DefaultInstock", GetType(Boolean))
        table.Columns.Add("b_NumberOne", GetType(Boolean))
        Return table
    End Function
    Public Function UploadProduct(ByVal nCase As CaseSend, Optional ByVal ID As String = "") As Boolean
        Try
            Dim db As New BProduct
            Dim ds As DataSet = db.GetListProductUpload(nCase, ID)
            If Not ds Is Nothing Then
                Dim table As DataTable = ds.Tables("ls_Products")
                Dim tableProductUnit As DataTable = ds.Tables("PR_Product_Units")
                Dim newTable As DataTable = CreateTableProduct()
                Dim count As Integer = 0
                ' With 750 products, the first batch of 500 goes at i = 499 and the remaining 250
                ' at i = 749. Each batch's accepted rows are marked before the next batch is
                ' built.
                For i As Integer = 0 To table.Rows.Count - 1
                    count += 1
                    Dim dr As DataRow = newTable.NewRow
                    dr("s_ID") = table.Rows(i)("s_ID")
                    dr("s_Product_ID") = table.Rows(i)("s_Product_ID")
                    dr("s_Name") = table.Rows(i)("s_Name")
                    dr("s_SName") = table.Rows(i)("s_SName")
                    dr("s_Unit") = table.Rows(i)("s_Unit")
                    dr("m_UnitPrice") = table.Rows(i)("m_UnitPrice")
                    dr("f_UnitPrice") = table.Rows(i)("f_UnitPrice")
                    dr("s_Specification") = table.Rows(i)("s_Specification")
                    dr("s_Quantification") = table.Rows(i)("s_Quantification")
                    dr("m_UnitPurchase") = table.Rows(i)("m_UnitPurchase")
                    dr("s_Color") = table.Rows(i)("s_Color")
                    dr("f_MinInstock") = table.Rows(i)("f_MinInstock")
                    dr("f_MaxInstock") = table.Rows(i)("f_MaxInstock")
                    dr("s_Note") = table.Rows(i)("s_Note")
                    dr("i_Ordinal") = table.Rows(i)("i_Ordinal")
                    dr("s_ProductGroupID") = table.Rows(i)("s_ProductGroupID")
                    dr("i_nOrverDate") = table.Rows(i)("i_nOrverDate")
                    dr("b_IsMaterial") = table.Rows(i)("b_IsMaterial")
                    dr("b_IsEndProduct") = table.Rows(i)("b_IsEndProduct")
                    dr("b_IsService") = table.Rows(i)("b_IsService")
                    dr("f_taxImport") = table.Rows(i)("f_taxImport")
                    dr("f_taxExcise") = table.Rows(i)("f_taxExcise")
                    dr("f_taxVAT") = table.Rows(i)("f_taxVAT")
                    dr("b_isTax") = table.Rows(i)("b_isTax")
                    dr("s_NoteImport") = table.Rows(i)("s_NoteImport")
                    dr("s_NoteOrder") = table.Rows(i)("s_NoteOrder")
                    dr("b_Visible") = table.Rows(i)("b_Visible")
                    dr("f_TemplNum") = table.Rows(i)("f_TemplNum")
                    dr("f_NumEndPro") = table.Rows(i)("f_NumEndPro")
                    dr("s_Object_ID") = table.Rows(i)("s_Object_ID")
                    dr("b_Stock") = table.Rows(i)("b_Stock")
                    dr("s_UserCreate") = table.Rows(i)("s_UserCreate")
                    dr("dt_Create") = table.Rows(i)("dt_Create")
                    dr("s_UserEdit") = table.Rows(i)("s_UserEdit")
                    dr("dt_LastUpdate") = table.Rows(i)("dt_LastUpdate")
                    dr("f_Discount") = table.Rows(i)("f_Discount")
                    dr("s_Level_ID") = table.Rows(i)("s_Level_ID")
                    dr("s_Color_ID") = table.Rows(i)("s_Color_ID")
                    dr("isSerial") = table.Rows(i)("isSerial")
                    dr("s_NoteTemp") = table.Rows(i)("s_NoteTemp")
                    dr("ItemCode") = table.Rows(i)("ItemCode")
                    dr("b_isSend") = table.Rows(i)("b_isSend")
                    dr("dt_DateSend") = table.Rows(i)("dt_DateSend")

                    newTable.Rows.Add(dr)
                    If count = 500 Or i = table.Rows.Count - 1 Then
                        count = 0
                        ' From the second batch on, ds is the reply returned by the previous call,
                        ' so the ls_Products swap happens inside that reply set.
                        ds.Tables.Remove("ls_Products")
                        ds.Tables.Add(newTable)
                        ' The reply replaces ds, and its ls_Products table is read for the per-row
                        ' send flags.
                        ds = www.UploadProduct2(ds, m_StoreID)
                        If Not ds Is Nothing Then
                            Dim frb As DataTable = ds.Tables("ls_Products")
                            For Each row As DataRow In frb.Rows
                                ' Only rows the reply flags b_isSend true are marked uploaded
                                ' locally. A null flag takes False as the IsNull fallback and
                                ' stays unmarked.
                                If IsNull(row("b_isSend"), False) Then
                                    db.UpdateStateUpload(row("s_ID"), True)
                                End If
                            Next
                            ' A new empty batch table is started only when a reply arrived.
                            newTable = CreateTableProduct()
                        End If
                    End If
                Next
                If Not www.UploadSubUnitProduct(ds) Then

                End If
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
#End Region
#Region "GroupObject"
    ''' <summary>
    ''' Sends all object groups, or only the one with ID, wrapped in a new DataSet. Any exception is
    ''' swallowed silently and gives False.
    ''' </summary>
    Public Function UploadGroupObject(Optional ByVal ID As String = "") As Boolean
        Try
            Dim db As New DALLS_ObjectGroups
            Dim table As DataTable
            If ID = "" Then table = db.getList Else table = db.getList(ID)
            Dim ds As New DataSet
            ds.Tables.Add(table)
            Return www.UpLoadObjectGroup(ds, m_StoreID)
        Catch ex As Exception

        End Try
    End Function
#End Region
#Region "Download GroupObject"
    ''' <summary>
    ''' Unlike most downloads here, a failed UPDATEDB does not stop the loop: the remaining groups
    ''' are still written and the result becomes False. A Nothing reply raises on ds.Tables and ends
    ''' in the silent catch, also giving False.
    ''' </summary>
    Public Function DownLoadGroupObject(Optional ByVal id As String = "") As Boolean
        Try
            Dim ds As DataSet = www.DownLoadObjectGroup
            Dim table As DataTable = ds.Tables(0)
            Dim kq As Boolean = True
            Dim db As New DALLS_ObjectGroups
            Dim dr As DataRow() = table.Select("s_ID<>''")
            If id <> "" Then dr = table.Select("s_ID='" & id.Replace("'", "''") & "'")
            For Each row As DataRow In dr
                Dim obj As MLS_ObjectGroups = SetInfoObjectGroup(row)
                If Not db.UPDATEDB(obj, m_UpdateCodeSystem) Then kq = False
            Next
            Return kq
        Catch ex As Exception

        End Try
    End Function
#End Region
#Region "Download Object"
    ''' <summary>
    ''' Writes object groups first, inserting only those CheckExist does not find locally, then
    ''' writes objects filtered by id. The first failed write returns False. Exceptions are
    ''' swallowed without a message.
    ''' </summary>
    Public Function DownLoadObject(Optional ByVal id As String = "") As Boolean
        Try
            Dim ds As DataSet = www.DownLoadObject
            Dim tableGroupObject As DataTable = ds.Tables("LS_ObjectGroups")
            Dim tableObject As DataTable = ds.Tables("LS_Objects")
            Dim bg As New BObjectGroups
            For Each dr As DataRow In tableGroupObject.Rows
                Dim objGroup As MLS_ObjectGroups = SetInfoObjectGroup(dr)
                If Not bg.CheckExist(objGroup.s_ID, False) Then
                    If Not bg.UPDATEDB(objGroup, m_UpdateCodeSystem) Then Return False
                End If
            Next
            Dim bo As New BObject
            Dim drO As DataRow()
            drO = tableObject.Select("s_ID<>''")
            If id <> "" Then drO = tableObject.Select("s_ID='" & id.Replace("'", "''") & "'")
            For Each dr As DataRow In drO
                Dim objO As MLS_Objects = SetInfoObject(dr)
                If Not bo.UPDATEDB(objO, m_UpdateCodeSystem) Then Return False
            Next
            Return True
        Catch ex As Exception

        End Try
    End Function
#End Region

#Region "ConvertTable"
    ''' <summary>
    ''' Maps a row to MLS_ObjectGroups, with an IsNull fallback for each column. Both
    ''' DownLoadGroupObject and DownLoadObject use it, so both group tables must carry these five
    ''' columns.
    ''' </summary>
    Public Function SetInfoObjectGroup(ByVal dr As DataRow) As MLS_ObjectGroups
        Dim obj As New MLS_ObjectGroups
        obj.s_ID = IsNull(dr("s_ID"), "")
        obj.s_Name = IsNull(dr("s_Name"), "")
        obj.s_Note = IsNull(dr("s_Note"), "")
        obj.i_Ordinal = IsNull(dr("i_Ordinal"), 0)
        obj.s_ObjectGroup_ID = IsNull(dr("s_ObjectGroup_ID"), "")
        Return obj
    End Function
    ''' <summary>
    ''' Text fields fall back to empty, amounts and counters to 0, flags to False and dates to 1 Jan
    ''' 1900. b_isSend is always set True, so every object written from a download is stored flagged
    ''' as sent.
    ''' </summary>
    Public Function SetInfoObject(ByVal dr As DataRow) As MLS_Objects
        Dim obj As New MLS_Objects
        obj.s_ID = IsNull(dr("s_ID"), "")
        obj.s_Object_ID = IsNull(dr("s_Object_ID"), "")
        obj.s_Name = IsNull(dr("s_Name"), "")
        obj.s_Address = IsNull(dr("s_Address"), "")
        obj.s_District_ID = IsNull(dr("s_District_ID"), "")
        obj.s_Phone1 = IsNull(dr("s_Phone1"), "")
        obj.s_Phone2 = IsNull(dr("s_Phone2"), "")
        obj.s_Fax = IsNull(dr("s_Fax"), "")
        obj.s_Email = IsNull(dr("s_Email"), "")
        obj.s_Website = IsNull(dr("s_Website"), "")
        obj.s_TaxNo = IsNull(dr("s_TaxNo"), "")
        obj.s_ObjectGroup_ID = IsNull(dr("s_ObjectGroup_ID"), "")
        obj.s_Employee_ID = IsNull(dr("s_Employee_ID"), "")
        obj.b_Customer = IsNull(dr("b_Customer"), False)
        obj.b_Supplier = IsNull(dr("b_Supplier"), False)
        obj.m_FirstIncome = IsNull(dr("m_FirstIncome"), 0)
        obj.m_FirstOutcome = IsNull(dr("m_FirstOutcome"), 0)
        obj.m_CurIncome = IsNull(dr("m_CurIncome"), 0)
        obj.m_CurOutcome = IsNull(dr("m_CurOutcome"), 0)
        obj.m_PrepayCus = IsNull(dr("m_PrepayCus"), 0)
        obj.m_PrepaySup = IsNull(dr("m_PrepaySup"), 0)
        obj.s_Note = IsNull(dr("s_Note"), "")
        obj.i_Ordinal = IsNull(dr("i_Ordinal"), 0)
        obj.b_valid = IsNull(dr("b_valid"), False)
        obj.s_Currency = IsNull(dr("s_Currency"), "")
        obj.i_Payment = IsNull(dr("i_Payment"), 0)
        obj.s_PaymentTerm = IsNull(dr("s_PaymentTerm"), "")
        obj.m_DebtLimit = IsNull(dr("m_DebtLimit"), 0)
        obj.f_Discount = IsNull(dr("f_Discount"), 0)
        obj.s_PriceLevel_ID = IsNull(dr("s_PriceLevel_ID"), "")
        obj.s_UserCreate = IsNull(dr("s_UserCreate"), "")
        obj.dt_Create = IsNull(dr("dt_Create"), CDate("1900-1-1"))
        obj.s_UserEdit = IsNull(dr("s_UserEdit"), "")
        obj.dt_LastUpdate = IsNull(dr("dt_LastUpdate"), CDate("1900-1-1"))
        obj.b_isSend = True
        Return obj
    End Function
    ''' <summary>
    ''' Builds one MPR_Product_UnitPrices per matched row, in array order. An empty array gives an
    ''' empty list.
    ''' </summary>
    Public Function SetInfoUnitPrice(ByVal DF() As DataRow) As IList(Of MPR_Product_UnitPrices)
        Dim lst As IList(Of MPR_Product_UnitPrices) = New List(Of MPR_Product_UnitPrices)
        Dim db As MPR_Product_UnitPrices
        For i As Integer = 0 To DF.Length - 1
            db = New MPR_Product_UnitPrices
            db = New MPR_Product_UnitPrices
            db.s_ID = IsNull(DF(i)("s_ID"), "")
            db.s_Product_ID = IsNull(DF(i)("s_Product_ID"), "")
            db.m_Price = IsNull(DF(i)("m_Price"), 0)
            db.s_Note = IsNull(DF(i)("s_Note"), "")
            db.i_Ordinal = IsNull(DF(i)("i_Ordinal"), 0)
            db.f_PriceImport = IsNull(DF(i)("f_PriceImport"), 0)
            lst.Add(db)
        Next
        Return lst
    End Function
    ''' <summary>
    ''' Reads both the s_ID and the ID columns, so the downloaded level table must contain both. A
    ''' missing column throws when its name is indexed.
    ''' </summary>
    Public Function SetInfoLeveProduct(ByVal dr As DataRow) As M_LevelProduct
        Dim db As New M_LevelProduct
        db.s_ID = IsNull(dr("s_ID"), "")
        db.ID = IsNull(dr("ID"), "")
        db.s_Name = IsNull(dr("s_Name"), "")
        db.s_Note = IsNull(dr("s_Note"), "")
        db.s_Level_ID = IsNull(dr("s_Level_ID"), "")
        db.s_Group_ID = IsNull(dr("s_Group_ID"), "")
        db.s_Color_ID = IsNull(dr("s_Color_ID"), "")
        db.i_Level = IsNull(dr("i_Level"), 0)
        db.i_Ordinal = IsNull(dr("i_Ordinal"), 0)
        db.Valid = IsNull(dr("Valid"), False)
        Return db
    End Function
    ''' <summary>
    ''' Maps the four colour columns. Valid falls back to False.
    ''' </summary>
    Public Function SetInfo_Color(ByVal dr As DataRow) As TorbeVia.Model.MLS_color
        Dim db As New TorbeVia.Model.MLS_color
        db.s_ID = IsNull(dr.Item("s_ID"), "")
        db.s_Name = IsNull(dr.Item("s_Name"), "")
        db.s_Note = IsNull(dr.Item("s_Note"), "")
        db.Valid = IsNull(dr.Item("Valid"), False)
        Return db
    End Function
    ''' <summary>
    ''' Maps each make-product row, including the second product key s_Product_ID_1 and the quantity
    ''' f_Qty. The rows keep the order Select returned them in.
    ''' </summary>
    Public Function SetInfoMakeProduct(ByVal DF() As DataRow) As IList(Of TorbeVia.Model.MPR_MakeProduct)
        Dim lst As IList(Of TorbeVia.Model.MPR_MakeProduct) = New List(Of TorbeVia.Model.MPR_MakeProduct)
        Dim db As TorbeVia.Model.MPR_MakeProduct
        For i As Integer = 0 To DF.Length - 1
            db = New TorbeVia.Model.MPR_MakeProduct
            db.s_ID = IsNull(DF(i)("s_ID"), "")
            db.s_Product_ID = IsNull(DF(i)("s_Product_ID"), "")
            db.s_Product_ID_1 = IsNull(DF(i)("s_Product_ID_1"), "")
            db.f_Qty = IsNull(DF(i)("f_Qty"), 0)
            db.s_Note = IsNull(DF(i)("s_Note"), "")
            db.i_IDSort = IsNull(DF(i)("i_IDSort"), 0)
            lst.Add(db)
        Next
        Return lst
    End Function
    ''' <summary>
    ''' i_Ordinal is not read from the row but set to the list position. Three matched rows get 0, 1
    ''' and 2, in the order Select returned them.
    ''' </summary>
    Public Function SetInfoUnit(ByVal DF() As DataRow) As IList(Of MPR_Product_Units)
        Dim lst As IList(Of MPR_Product_Units) = New List(Of MPR_Product_Units)
        Dim db As MPR_Product_Units
        For i As Integer = 0 To DF.Length - 1
            db = New MPR_Product_Units
            db.s_ID = IsNull(DF(i)("s_ID"), "")
            db.s_Product_ID = IsNull(DF(i)("s_Product_ID"), "")
            db.f_ConvertedQuantity = IsNull(DF(i)("f_ConvertedQuantity"), 0)
            db.s_Note = IsNull(DF(i)("s_Note"), "")
            db.i_Ordinal = lst.Count
            db.s_Unit = IsNull(DF(i)("s_Unit"), "")
            db.b_DefaultOrders = IsNull(DF(i)("b_DefaultOrders"), False)
            db.b_DefaultImport = IsNull(DF(i)("b_DefaultImport"), False)
            db.b_DefaultInstock = IsNull(DF(i)("b_DefaultInstock"), False)
            lst.Add(db)
        Next
        Return lst
    End Function
    ''' <summary>
    ''' Ordinal is likewise the list position. The source column PriceSale fills PriceSales, and the
    ''' key column is Product_ID rather than s_Product_ID.
    ''' </summary>
    Public Function SetInfoColor(ByVal DF() As DataRow) As IList(Of TorbeVia.Model.MPR_Product_Color)
        Dim lst As IList(Of TorbeVia.Model.MPR_Product_Color) = New List(Of TorbeVia.Model.MPR_Product_Color)
        Dim db As TorbeVia.Model.MPR_Product_Color
        For i As Integer = 0 To DF.Length - 1
            db = New TorbeVia.Model.MPR_Product_Color
            db.s_ID = IsNull(DF(i)("s_ID"), "")
            db.Product_ID = IsNull(DF(i)("Product_ID"), "")
            db.Color_ID = IsNull(DF(i)("Color_ID"), "")
            db.PriceBuy = IsNull(DF(i)("PriceBuy"), 0)
            db.PriceSales = IsNull(DF(i)("PriceSale"), 0)
            db.Ordinal = lst.Count
            db.Note = IsNull(DF(i)("Note"), "")
            lst.Add(db)
        Next
        Return lst
    End Function
    ''' <summary>
    ''' Maps each package row's dimensions and weights, with 0 as the fallback for every size and
    ''' weight column.
    ''' </summary>
    Public Function SetInfoPackage(ByVal DF() As DataRow) As IList(Of TorbeVia.Model.MPR_Package)
        Dim lst As IList(Of TorbeVia.Model.MPR_Package) = New List(Of TorbeVia.Model.MPR_Package)
        Dim db As TorbeVia.Model.MPR_Package
        For i As Integer = 0 To DF.Length - 1
            db = New TorbeVia.Model.MPR_Package
            db.s_ID = IsNull(DF(i)("s_ID"), "")
            db.s_Product_ID = IsNull(DF(i)("s_Product_ID"), "")
            db.s_package = IsNull(DF(i)("s_package"), "")
            db.i_Width = IsNull(DF(i)("i_Width"), 0)
            db.i_Height = IsNull(DF(i)("i_Height"), 0)
            db.i_Length = IsNull(DF(i)("i_Length"), 0)
            db.i_Netweight = IsNull(DF(i)("i_Netweight"), 0)
            db.i_Grossweight = IsNull(DF(i)("i_Grossweight"), 0)
            db.s_Note = IsNull(DF(i)("s_Note"), "")
            db.i_IDSort = IsNull(DF(i)("i_IDSort"), 0)
            lst.Add(db)
        Next
        Return lst
    End Function
    ''' <summary>
    ''' s_ID and s_Product_ID are assigned directly with no fallback, so those columns must hold
    ''' values. The three image columns fall back to Nothing.
    ''' </summary>
    Public Function SetInfoPhotoProduct(ByVal dr As DataRow) As TorbeVia.Model.MPR_PhotoProducts
        Dim db As New TorbeVia.Model.MPR_PhotoProducts
        db.s_ID = dr("s_ID")
        db.s_Product_ID = dr("s_Product_ID")
        db.im_Photo = IsNull(dr("im_Photo"), Nothing)
        db.im_Photo2 = IsNull(dr("im_Photo2"), Nothing)
        db.im_Photo3 = IsNull(dr("im_Photo3"), Nothing)
        db.i_IDsort = IsNull(dr("i_IDsort"), 0)
        db.s_Note = IsNull(dr("s_Note"), "")
        Return db
    End Function

    ''' <summary>
    ''' Returns www's order transfer set for m_StoreID. After an exception the message is shown and
    ''' Nothing is returned.
    ''' </summary>
    Public Function DownloadOrderTrans() As DataSet
        Try
            Return www.DownloadOrderTrans(m_StoreID)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' Returns www's import transfer set for m_StoreID, or Nothing after showing the error.
    ''' </summary>
    Public Function DownloadImportTrans() As DataSet
        Try
            Return www.DownloadImportTrans(m_StoreID)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' Sets an order's download state at www for m_StoreID. DelOrderOther calls it with False
    ''' instead of deleting an order that CheckNumberIsDownLoad reports.
    ''' </summary>
    Public Function UpdateDownloadOrder(ByVal ID As String, ByVal isDownload As Boolean) As Boolean
        Try
            Return www.UpdateDownloadOrder(ID, isDownload, m_StoreID)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
    Public Function UpdateDownloadImportTrans(ByVal ID As String, ByVal isDownload As Boolean) As Boolean
        Try
            Return www.UpdateDownloadImportTrans(ID, isDownload)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
    Public Function UpdateDownloadOrderTrans(ByVal ID As String, ByVal isDownload As Boolean) As Boolean
        Try
            Return www.UpdateDownloadOrderTrans(ID, isDownload)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
#End Region
#Region "Update Download State"
    ''' <summary>
    ''' Each of these wrappers sets one document's download state at www for m_StoreID. An exception
    ''' becomes a message box and False.
    ''' </summary>
    Public Function UpdateDownloadQuote(ByVal ID As String, ByVal isDownload As Boolean) As Boolean
        Try
            Return www.UpdateDownloadQuote(ID, isDownload, m_StoreID)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
    Public Function UpdateDownloadPurchaseImport(ByVal ID As String, ByVal isDownload As Boolean) As Boolean
        Try
            Return www.UpdateDownloadPurchaseImport(ID, isDownload, m_StoreID)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
    Public Function UpdateDownloadPurchaseOrder(ByVal ID As String, ByVal isDownload As Boolean) As Boolean
        Try
            Return www.UpdateDownloadPurchaseOrder(ID, isDownload, m_StoreID)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
#End Region

#Region "TienTe"

    ''' <summary>
    ''' i_ID falls back to an empty string, and isSys is read from the b_isSys column.
    ''' </summary>
    Public Function SetInfoCurrency(ByVal dr As DataRow) As TorbeVia.Model.M_Currency
        Dim db As New TorbeVia.Model.M_Currency
        db.i_ID = IsNull(dr("i_ID"), "")
        db.IDKH_s = IsNull(dr("IDKH_s"), "")
        db.isSys = IsNull(dr.Item("b_isSys"), False)
        db.m_Begin = IsNull(dr.Item("m_Begin"), 0)
        db.m_Exchange = IsNull(dr.Item("m_Exchange"), 0)
        db.m_Instock = IsNull(dr.Item("m_Instock"), 0)
        db.OrderNo_i = IsNull(dr.Item("OrderNo_i"), 0)
        db.s_Name = IsNull(dr.Item("s_Name"), "")
        db.s_Note = IsNull(dr.Item("s_Note"), "")
        Return db
    End Function
    ''' <summary>
    ''' Writes downloaded currencies through UPDATEDB_HQ. It takes every row with a non-empty i_ID,
    ''' or only the one matching id, and stops at the first failed write.
    ''' </summary>
    Public Function DowloadCurrency(Optional ByVal id As String = "") As Boolean
        Try
            Dim ds As DataSet = www.DownLoadCurrency
            If ds Is Nothing Then Return False
            Dim tLoaiTien As DataTable = ds.Tables(0)
            Dim bt As New BCurrency
            Dim dr As DataRow()
            dr = tLoaiTien.Select("i_ID<>''")
            If id <> "" Then dr = tLoaiTien.Select("i_ID='" & id.Replace("'", "''") & "'")
            For Each row As DataRow In dr
                Dim obj As TorbeVia.Model.M_Currency = SetInfoCurrency(row)
                If Not bt.UPDATEDB_HQ(obj, m_UpdateCodeSystem) Then Return False
            Next
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
    Public Function UploadCurrency(Optional ByVal ID As String = "") As Boolean
        Try
            Dim bt As New BCurrency
            Dim ds As New DataSet
            Dim dt As DataTable
            If ID = "" Then dt = bt.getList Else dt = bt.getList(ID)
            If dt Is Nothing Then Return False
            ds.Tables.Add(dt)
            ds = www.UpLoadCurrency(ds)
            If Not ds Is Nothing Then Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
#End Region
#Region "DiaDanh"
    ''' <summary>
    ''' Maps a nationality row. s_Nation_ID is the key the province rows refer to through their own
    ''' s_Nation_ID.
    ''' </summary>
    Public Function SetInfoNationalities(ByVal dr As DataRow) As TorbeVia.Model.MLS_Nationalities
        Dim db As New TorbeVia.Model.MLS_Nationalities
        db.s_ID = IsNull(dr("s_ID"), "")
        db.s_Nation_ID = IsNull(dr("s_Nation_ID"), "")
        db.s_Name = IsNull(dr("s_Name"), "")
        db.s_SName = IsNull(dr("s_SName"), "")
        db.s_Note = IsNull(dr("s_Note"), "")
        db.i_Ordinal = IsNull(dr("i_Ordinal"), 0)
        Return db
    End Function
    ''' <summary>
    ''' Maps a province row. s_Nation_ID is used by DowloadDiaDanh to look up the parent
    ''' nationality.
    ''' </summary>
    Public Function SetInfoProvinces(ByVal dr As DataRow) As TorbeVia.Model.MLS_Provinces
        Dim db As New TorbeVia.Model.MLS_Provinces
        db.s_ID = IsNull(dr("s_ID"), "")
        db.s_Province_ID = IsNull(dr("s_Province_ID"), "")
        db.s_Name = IsNull(dr("s_Name"), "")
        db.s_Nation_ID = IsNull(dr("s_Nation_ID"), "")

        db.i_Ordinal = IsNull(dr("i_Ordinal"), 0)
        db.s_Note = IsNull(dr("s_Note"), "")
        Return db
    End Function
    ''' <summary>
    ''' Maps a district row. s_Province_ID is used by DowloadDiaDanh to look up the parent province.
    ''' </summary>
    Public Function SetInfoDistrict(ByVal dr As DataRow) As TorbeVia.Model.MDistrict
        Dim db As New TorbeVia.Model.MDistrict
        db.s_ID = IsNull(dr("s_ID"), "")
        db.s_District_ID = IsNull(dr.Item("s_District_ID"), "")
        db.s_Province_ID = IsNull(dr.Item("s_Province_ID"), "")
        db.s_Note = IsNull(dr.Item("s_Note"), "")
        db.s_Name = IsNull(dr.Item("s_Name"), "")
        db.i_Ordinal = IsNull(dr.Item("i_Ordinal"), 0)
        Return db
    End Function
    ''' <summary>
    ''' Reads three tables by position from one download: nationalities, provinces and districts, as
    ''' the SetInfo calls show. Each opt value is tested separately, but the enum values are
    ''' distinct, so only one branch runs. Any failed write returns False at once, keeping rows
    ''' already written.
    ''' </summary>
    Public Function DowloadDiaDanh(ByVal opt As DiaDanh) As Boolean
        Try
            Dim ds As DataSet = www.DownLoadDiaDanh
            If ds Is Nothing Then Return False
            Dim tQuocGia As DataTable = ds.Tables(0)
            Dim tTinhThanh As DataTable = ds.Tables(1)
            Dim tQuanHuyen As DataTable = ds.Tables(2)
            Dim bbm_ID As New BNationalities
            Dim bb_ID As New BProvinces
            Dim bd_ID As New BDistrict
            If opt = DiaDanh.Tatca Then
                For Each dr As DataRow In tQuocGia.Rows
                    Dim dk As TorbeVia.Model.MLS_Nationalities = SetInfoNationalities(dr)
                    If Not bbm_ID.UPDATEDB_HQ(dk, m_UpdateCodeSystem) Then Return False
                Next
                For Each dr As DataRow In tTinhThanh.Rows
                    Dim dk As TorbeVia.Model.MLS_Provinces = SetInfoProvinces(dr)
                    If Not bb_ID.UPDATEDB_HQ(dk, m_UpdateCodeSystem) Then Return False
                Next
                For Each dr As DataRow In tQuanHuyen.Rows
                    Dim dk As TorbeVia.Model.MDistrict = SetInfoDistrict(dr)
                    If Not bd_ID.UPDATEDB_HQ(dk, m_UpdateCodeSystem) Then Return False
                Next
            End If
            If opt = DiaDanh.QuocGia Then
                For Each dr As DataRow In tQuocGia.Rows
                    Dim dk As TorbeVia.Model.MLS_Nationalities = SetInfoNationalities(dr)
                    If Not bbm_ID.UPDATEDB_HQ(dk, m_UpdateCodeSystem) Then Return False
                Next
            End If
            If opt = DiaDanh.TinhThanh Then
                For Each dr As DataRow In tTinhThanh.Rows
                    Dim dk As TorbeVia.Model.MLS_Provinces = SetInfoProvinces(dr)
                    ' When getInfo returns an entry with an empty s_ID for the province's nation,
                    ' every nationality row is written before the province itself. This can repeat
                    ' for each province whose lookup comes back empty.
                    Dim dku As TorbeVia.Model.MLS_Nationalities = bbm_ID.getInfo(dk.s_Nation_ID)
                    If dku.s_ID = "" Then
                        For Each dr1 As DataRow In tQuocGia.Rows
                            dku = SetInfoNationalities(dr1)
                            If Not bbm_ID.UPDATEDB_HQ(dku, m_UpdateCodeSystem) Then Return False
                        Next
                    End If
                    If Not bb_ID.UPDATEDB_HQ(dk, m_UpdateCodeSystem) Then Return False
                Next
            End If
            If opt = DiaDanh.QuanHuyen Then
                For Each dr As DataRow In tQuanHuyen.Rows
                    Dim dk As TorbeVia.Model.MDistrict = SetInfoDistrict(dr)
                    ' Same parent check for districts: an empty s_ID from the province lookup
                    ' causes every province row to be written before the district.
                    Dim dku As TorbeVia.Model.MLS_Provinces = bb_ID.getInfo(dk.s_Province_ID)
                    If dku.s_ID = "" Then
                        For Each dr1 As DataRow In tTinhThanh.Rows
                            dku = SetInfoProvinces(dr1)
                            If Not bb_ID.UPDATEDB_HQ(dku, m_UpdateCodeSystem) Then Return False
                        Next
                    End If
                    If Not bd_ID.UPDATEDB_HQ(dk, m_UpdateCodeSystem) Then Return False
                Next
            End If
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
    ''' <summary>
    ''' Same pattern as UploadCurrency: with an empty ID the whole list is sent, and any non-Nothing
    ''' reply counts as success.
    ''' </summary>
    Public Function UploadNationalities(Optional ByVal ID As String = "") As Boolean
        Try
            Dim bm As New BNationalities
            Dim ds As New DataSet
            Dim dt As DataTable
            If ID = "" Then dt = bm.getList Else dt = bm.getList(ID)
            If dt Is Nothing Then Return False
            ds.Tables.Add(dt)
            ds = www.UpLoadNationalites(ds)
            If Not ds Is Nothing Then Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
    ''' <summary>
    ''' Sends provinces, all of them or the one with ID. A returned set counts as success.
    ''' </summary>
    Public Function UploadProvinces(Optional ByVal ID As String = "") As Boolean
        Try
            Dim bt As New BProvinces
            Dim ds As New DataSet
            Dim dt As DataTable
            If ID = "" Then dt = bt.getList Else dt = bt.getList(ID)
            If dt Is Nothing Then Return False
            ds.Tables.Add(dt)
            ds = www.UpLoadProvinces(ds)
            If Not ds Is Nothing Then Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
    ''' <summary>
    ''' Sends districts, all of them or the one with ID. A returned set counts as success.
    ''' </summary>
    Public Function UploadDistrict(Optional ByVal ID As String = "") As Boolean
        Try
            Dim bt As New BDistrict
            Dim ds As New DataSet
            Dim dt As DataTable
            If ID = "" Then dt = bt.getList Else dt = bt.getList(ID)
            If dt Is Nothing Then Return False
            ds.Tables.Add(dt)
            ds = www.UpLoadDistrict(ds)
            If Not ds Is Nothing Then Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
#End Region
#Region "OtherOutCome"
    ''' <summary>
    ''' Outcome rows are keyed by s_ID and s_IDKH, unlike the income and payment rows, which use
    ''' i_ID.
    ''' </summary>
    Public Function SetInfoOtherOutCome(ByVal dr As DataRow) As TorbeVia.Model.MOtherItem
        Dim db As New TorbeVia.Model.MOtherItem
        db.s_ID = IsNull(dr("s_ID"), "")
        db.s_IDKH = IsNull(dr("s_IDKH"), "")
        db.s_Name = IsNull(dr("s_Name"), "")
        db.s_Note = IsNull(dr("s_Note"), "")
        db.OrderNo_i = IsNull(dr("OrderNo_i"), 0)
        Return db
    End Function
    ''' <summary>
    ''' s_ID is copied from i_ID so the item carries the same key in both fields. The IDKH column,
    ''' without a suffix, fills s_IDKH.
    ''' </summary>
    Public Function SetInfoOtherInCome(ByVal dr As DataRow) As TorbeVia.Model.MOtherItem
        Dim db As New TorbeVia.Model.MOtherItem
        db.i_ID = IsNull(dr("i_ID"), "")
        db.s_ID = db.i_ID
        db.s_IDKH = IsNull(dr("IDKH"), "")
        db.s_Name = IsNull(dr("s_Name"), "")
        db.s_Note = IsNull(dr("s_Note"), "")
        db.OrderNo_i = IsNull(dr("OrderNo_i"), 0)

        Return db
    End Function
    ''' <summary>
    ''' Payment rows read IDKH_s and add the customer and supplier flags, each with 0 as its
    ''' fallback.
    ''' </summary>
    Public Function SetInfoPaymentImport(ByVal dr As DataRow) As TorbeVia.Model.MOtherItem
        Dim db As New TorbeVia.Model.MOtherItem
        db.i_ID = IsNull(dr("i_ID"), "")
        db.s_IDKH = IsNull(dr("IDKH_s"), "")
        db.s_Name = IsNull(dr("s_Name"), "")
        db.s_Note = IsNull(dr("s_Note"), "")
        db.OrderNo_i = IsNull(dr("OrderNo_i"), 0)
        db.b_Customer = IsNull(dr("b_Customer"), 0)
        db.b_Supplier = IsNull(dr("b_Supplier"), 0)
        Return db
    End Function
    ''' <summary>
    ''' Same column mapping as SetInfoPaymentImport, used for the order-side payments.
    ''' </summary>
    Public Function SetInfoPaymentOrder(ByVal dr As DataRow) As TorbeVia.Model.MOtherItem
        Dim db As New TorbeVia.Model.MOtherItem
        db.i_ID = IsNull(dr("i_ID"), "")
        db.s_IDKH = IsNull(dr("IDKH_s"), "")
        db.s_Name = IsNull(dr("s_Name"), "")
        db.s_Note = IsNull(dr("s_Note"), "")
        db.OrderNo_i = IsNull(dr("OrderNo_i"), 0)
        db.b_Customer = IsNull(dr("b_Customer"), 0)
        db.b_Supplier = IsNull(dr("b_Supplier"), 0)
        Return db
    End Function

    ''' <summary>
    ''' Outcome items are filtered on s_ID, whereas incomes and payments below filter on i_ID. The
    ''' first failed UPDATEDB_HQ write returns False.
    ''' </summary>
    Public Function DowloadOtherOutCome(Optional ByVal ID As String = "") As Boolean
        Try
            Dim ds As DataSet = www.DownLoadOtherOutcome
            If ds Is Nothing Then Return False
            Dim tLoaiTien As DataTable = ds.Tables(0)
            Dim bt As New BOtherOutcome
            Dim dr As DataRow()
            dr = tLoaiTien.Select("s_ID<>''")
            If ID <> "" Then dr = tLoaiTien.Select("s_ID='" & ID.Replace("'", "''") & "'")
            For Each row As DataRow In dr
                Dim obj As TorbeVia.Model.MOtherItem = SetInfoOtherOutCome(row)
                If Not bt.UPDATEDB_HQ(obj, m_UpdateCodeSystem) Then Return False
            Next
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
    ''' <summary>
    ''' Sends other outcomes, all of them or the one with ID. A non-Nothing reply counts as success.
    ''' </summary>
    Public Function UploadOtherOutCome(Optional ByVal ID As String = "") As Boolean
        Try
            Dim bt As New BOtherOutcome
            Dim ds As New DataSet
            Dim dt As DataTable
            If ID = "" Then dt = bt.getList Else dt = bt.getList(ID)
            If dt Is Nothing Then Return False
            ds.Tables.Add(dt)
            ds = www.UpLoadOtherOutCome(ds)
            If Not ds Is Nothing Then Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
#End Region
#Region "OtherInCome"

    ''' <summary>
    ''' Writes other incomes filtered on i_ID, stopping at the first failed UPDATEDB_HQ write.
    ''' </summary>
    Public Function DowloadOtherInCome(Optional ByVal ID As String = "") As Boolean
        Try
            Dim ds As DataSet = www.DownLoadOtherIncome
            If ds Is Nothing Then Return False
            Dim tLoaiTien As DataTable = ds.Tables(0)
            Dim bt As New BOtherIncome
            Dim dr As DataRow()
            dr = tLoaiTien.Select("i_ID<>''")
            If ID <> "" Then dr = tLoaiTien.Select("i_ID='" & ID.Replace("'", "''") & "'")
            For Each row As DataRow In dr
                Dim obj As TorbeVia.Model.MOtherItem = SetInfoOtherInCome(row)
                If Not bt.UPDATEDB_HQ(obj, m_UpdateCodeSystem) Then Return False
            Next
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
    ''' <summary>
    ''' Sends other incomes, all of them or the one with ID. A returned set counts as success.
    ''' </summary>
    Public Function UploadOtherInCome(Optional ByVal ID As String = "") As Boolean
        Try
            Dim bt As New BOtherIncome
            Dim ds As New DataSet
            Dim dt As DataTable
            If ID = "" Then dt = bt.getList Else dt = bt.getList(ID)
            If dt Is Nothing Then Return False
            ds.Tables.Add(dt)
            ds = www.UpLoadOtherInCome(ds)
            If Not ds Is Nothing Then Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
#End Region
#Region "PaymentImport"
    ''' <summary>
    ''' Writes import payments filtered on i_ID through BPaymentImport.UPDATEDB_HQ.
    ''' </summary>
    Public Function DowloadPaymentImport(Optional ByVal ID As String = "") As Boolean
        Try
            Dim ds As DataSet = www.DownLoadPaymentImport
            If ds Is Nothing Then Return False
            Dim tLoaiTien As DataTable = ds.Tables(0)
            Dim bt As New BPaymentImport
            Dim dr As DataRow()
            dr = tLoaiTien.Select("i_ID<>''")
            If ID <> "" Then dr = tLoaiTien.Select("i_ID='" & ID.Replace("'", "''") & "'")
            For Each row As DataRow In dr
                Dim obj As TorbeVia.Model.MOtherItem = SetInfoPaymentImport(row)
                If Not bt.UPDATEDB_HQ(obj, m_UpdateCodeSystem) Then Return False
            Next
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
    ''' <summary>
    ''' With no ID the list comes from getList(False), otherwise from getItemUpload(ID). Success
    ''' again means only a non-Nothing reply.
    ''' </summary>
    Public Function UploadPaymentImport(Optional ByVal ID As String = "") As Boolean
        Try
            Dim bt As New BPaymentImport
            Dim ds As New DataSet
            Dim dt As DataTable
            If ID = "" Then dt = bt.getList(False) Else dt = bt.getItemUpload(ID)
            If dt Is Nothing Then Return False
            ds.Tables.Add(dt)
            ds = www.UpLoadPaymentImport(ds)
            If Not ds Is Nothing Then Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
#End Region
#Region "PaymentOrder"

    ''' <summary>
    ''' Writes order payments filtered on i_ID, in the same way as DowloadPaymentImport.
    ''' </summary>
    Public Function DowloadPaymentOrder(Optional ByVal ID As String = "") As Boolean
        Try
            Dim ds As DataSet = www.DownLoadPaymentOrder
            If ds Is Nothing Then Return False
            Dim tLoaiTien As DataTable = ds.Tables(0)
            Dim bt As New BPaymentOrder
            Dim dr As DataRow()
            dr = tLoaiTien.Select("i_ID<>''")
            If ID <> "" Then dr = tLoaiTien.Select("i_ID='" & ID.Replace("'", "''") & "'")
            For Each row As DataRow In dr
                Dim obj As TorbeVia.Model.MOtherItem = SetInfoPaymentOrder(row)
                If Not bt.UPDATEDB_HQ(obj, m_UpdateCodeSystem) Then Return False
            Next
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
    ''' <summary>
    ''' Same selection as UploadPaymentImport: getList(False) for all, getItemUpload(ID) for one.
    ''' </summary>
    Public Function UploadPaymentOrder(Optional ByVal ID As String = "") As Boolean
        Try
            Dim bt As New BPaymentOrder
            Dim ds As New DataSet
            Dim dt As DataTable
            If ID = "" Then dt = bt.getList(False) Else dt = bt.getItemUpload(ID)
            If dt Is Nothing Then Return False
            ds.Tables.Add(dt)
            ds = www.UpLoadPaymentOrder(ds)
            If Not ds Is Nothing Then Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function

#End Region
#Region "Employee"
    ''' <summary>
    ''' Dates fall back to 1 Jan 1900, amounts and counters to 0, flags to False, and im_Photo to
    ''' Nothing.
    ''' </summary>
    Public Function SetInfoEmployee(ByVal dr As DataRow) As TorbeVia.Model.MLS_Employees
        Dim db As New TorbeVia.Model.MLS_Employees
        db.s_ID = IsNull(dr.Item("s_ID"), "")
        db.s_Employee_ID = IsNull(dr.Item("s_Employee_ID"), "")
        db.s_Name = IsNull(dr.Item("s_Name"), "")
        db.s_Address = IsNull(dr.Item("s_Address"), "")
        db.s_Phone1 = IsNull(dr.Item("s_Phone1"), "")
        db.s_Phone2 = IsNull(dr.Item("s_Phone2"), "")
        db.s_Note = IsNull(dr.Item("s_Note"), "")
        db.i_Ordinal = IsNull(dr.Item("i_Ordinal"), 0)
        db.s_Email = IsNull(dr.Item("s_Email"), "")
        db.i_Position = IsNull(dr.Item("i_Position"), 0)
        db.b_Sex = IsNull(dr.Item("b_Sex"), False)
        db.im_Photo = IsNull(dr.Item("im_Photo"), Nothing)
        db.dt_DOB = IsNull(dr.Item("dt_DOB"), CDate("1900-1-1"))
        db.dt_DaysToWork = IsNull(dr.Item("dt_DaysToWork"), CDate("1900-1-1"))
        db.dt_Holidays = IsNull(dr.Item("dt_Holidays"), CDate("1900-1-1"))
        db.s_Reason = IsNull(dr.Item("s_Reason"), "")
        db.m_BasicSalary = IsNull(dr.Item("m_BasicSalary"), 0)
        db.i_NofDay = IsNull(dr.Item("i_NofDay"), 0)
        db.m_SalaryOf = IsNull(dr.Item("m_SalaryOf"), 0)
        db.s_Currency1 = IsNull(dr.Item("s_Currency1"), "")
        db.s_Currency2 = IsNull(dr.Item("s_Currency2"), "")
        db.b_IsActive = IsNull(dr.Item("b_IsActive"), False)
        db.s_UserCreate = IsNull(dr.Item("s_UserCreate"), "")
        db.dt_Create = IsNull(dr.Item("dt_Create"), CDate("1900-1-1"))
        db.s_UserEdit = IsNull(dr.Item("s_UserEdit"), "")
        db.dt_LastUpdate = IsNull(dr.Item("dt_LastUpdate"), CDate("1900-1-1"))
        db.b_IsSales = IsNull(dr.Item("b_IsSales"), False)
        Return db
    End Function
    ''' <summary>
    ''' Writes employees filtered on s_ID, stopping at the first failed UPDATEDB_HQ write.
    ''' </summary>
    Public Function DowloadEmployee(Optional ByVal id As String = "") As Boolean
        Try
            Dim ds As DataSet = www.DownLoadEmployee
            If ds Is Nothing Then Return False
            Dim tLoaiTien As DataTable = ds.Tables(0)
            Dim bt As New BEmployees
            Dim dr As DataRow()
            dr = tLoaiTien.Select("s_ID<>''")
            If id <> "" Then dr = tLoaiTien.Select("s_ID='" & id.Replace("'", "''") & "'")
            For Each row As DataRow In dr
                Dim obj As TorbeVia.Model.MLS_Employees = SetInfoEmployee(row)
                If Not bt.UPDATEDB_HQ(obj, m_UpdateCodeSystem) Then Return False
            Next
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
    ''' <summary>
    ''' Chooses getList(False) or getItemUpload(ID), as the payment uploads do.
    ''' </summary>
    Public Function UploadEmployee(Optional ByVal ID As String = "") As Boolean
        Try
            Dim bt As New BEmployees
            Dim ds As New DataSet
            Dim dt As DataTable
            If ID = "" Then dt = bt.getList(False) Else dt = bt.getItemUpload(ID)
            If dt Is Nothing Then Return False
            ds.Tables.Add(dt)
            ds = www.UpLoadEmployee(ds)
            If Not ds Is Nothing Then Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
#End Region
#Region "Bank"
    ''' <summary>
    ''' Maps a bank row, including the balances m_Balance and m_Begin and the numeric currency
    ''' i_Currency.
    ''' </summary>
    Public Function SetInfoBank(ByVal dr As DataRow) As TorbeVia.Model.MBank
        Dim db As New TorbeVia.Model.MBank
        db.s_ID = IsNull(dr.Item("s_ID"), "")
        db.s_Bank_ID = IsNull(dr.Item("s_Bank_ID"), "")
        db.s_Name = IsNull(dr.Item("s_Name"), "")
        db.s_Address = IsNull(dr.Item("s_Address"), "")
        db.m_Balance = IsNull(dr.Item("m_Balance"), 0)
        db.m_Begin = IsNull(dr.Item("m_Begin"), 0)
        db.i_Currency = IsNull(dr.Item("i_Currency"), 0)
        db.s_Note = IsNull(dr.Item("s_Note"), "")
        db.i_Ordinal = IsNull(dr.Item("i_Ordinal"), 0)
        Return db
    End Function
    ''' <summary>
    ''' Writes banks filtered on s_ID, stopping at the first failed UPDATEDB_HQ write.
    ''' </summary>
    Public Function DowloadBank(Optional ByVal id As String = "") As Boolean
        Try
            Dim ds As DataSet = www.DownLoadBank
            If ds Is Nothing Then Return False
            Dim tLoaiTien As DataTable = ds.Tables(0)
            Dim bt As New BBank
            Dim dr As DataRow()
            dr = tLoaiTien.Select("s_ID<>''")
            If id <> "" Then dr = tLoaiTien.Select("s_ID='" & id.Replace("'", "''") & "'")
            For Each row As DataRow In dr
                Dim obj As TorbeVia.Model.MBank = SetInfoBank(row)
                If Not bt.UPDATEDB_HQ(obj, m_UpdateCodeSystem) Then Return False
            Next
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
    ''' <summary>
    ''' Without an ID the list comes from getList4Task rather than getList.
    ''' </summary>
    Public Function UploadBank(Optional ByVal ID As String = "") As Boolean
        Try
            Dim bt As New BBank
            Dim ds As New DataSet
            Dim dt As DataTable
            If ID = "" Then dt = bt.getList4Task Else dt = bt.getList(ID)
            If dt Is Nothing Then Return False
            ds.Tables.Add(dt)
            ds = www.UpLoadBank(ds)
            If Not ds Is Nothing Then Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
#End Region
#Region "PaymentTerm"
    ''' <summary>
    ''' The OrderNo_i column fills the OrderNO_i property.
    ''' </summary>
    Public Function SetInfoPaymentTerm(ByVal dr As DataRow) As TorbeVia.Model.MLS_PaymentTerm
        Dim db As New TorbeVia.Model.MLS_PaymentTerm
        db.s_ID = IsNull(dr.Item("s_ID"), "")
        db.IDKH_s = IsNull(dr.Item("IDKH_s"), "")
        db.s_Name = IsNull(dr.Item("s_Name"), "")
        db.s_Note = IsNull(dr.Item("s_Note"), "")
        db.i_DayNum = IsNull(dr.Item("i_DayNum"), 0)
        db.i_PrepaidDay = IsNull(dr.Item("i_PrepaidDay"), 0)
        db.f_Discount = IsNull(dr.Item("f_Discount"), 0)
        db.OrderNO_i = IsNull(dr.Item("OrderNo_i"), 0)

        Return db
    End Function
    ''' <summary>
    ''' Unlike the other Dowload methods, payment terms are written with UPDATEDB, not UPDATEDB_HQ.
    ''' </summary>
    Public Function DowloadPaymentTerm(Optional ByVal id As String = "") As Boolean
        Try
            Dim ds As DataSet = www.DownLoadPaymentTerm
            If ds Is Nothing Then Return False
            Dim tLoaiTien As DataTable = ds.Tables(0)
            Dim bt As New BPaymentTerm
            Dim dr As DataRow()
            dr = tLoaiTien.Select("s_ID<>''")
            If id <> "" Then dr = tLoaiTien.Select("s_ID='" & id.Replace("'", "''") & "'")
            For Each row As DataRow In dr
                Dim obj As TorbeVia.Model.MLS_PaymentTerm = SetInfoPaymentTerm(row)
                If Not bt.UPDATEDB(obj, m_UpdateCodeSystem) Then Return False
            Next
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
    ''' <summary>
    ''' Sends payment terms, all of them or the one with ID. A returned set counts as success.
    ''' </summary>
    Public Function UploadPaymentTerm(Optional ByVal ID As String = "") As Boolean
        Try
            Dim bt As New BPaymentTerm
            Dim ds As New DataSet
            Dim dt As DataTable
            If ID = "" Then dt = bt.getList Else dt = bt.getList(ID)
            If dt Is Nothing Then Return False
            ds.Tables.Add(dt)
            ds = www.UpLoadPaymentTerm(ds)
            If Not ds Is Nothing Then Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
#End Region
#Region "Check Data"
    Public Function CheckDataDiff() As Boolean
        Try
            tbDatadiff = New DataTable
            tbDatadiff.Columns.Add("sFun")
            tbDatadiff.Columns.Add("c", GetType(Integer))
            tbDatadiff.Columns.Add("cMy", GetType(Integer))
            tbDatadiff.Columns.Add("Note")
            Dim ds As DataSet = www.getAllRecord(m_StoreID)
            Dim bll As New DAL_Public
            Dim kq As Boolean = False
            If Not ds Is Nothing Then
                Dim dsMy As DataSet = bll.getAllRecord
                If Not dsMy Is Nothing Then
                    ' An sFun with no local row, or with a www count at or above the local one, is
                    ' skipped. For example, www 95 against local 100 adds a row with c = 95 and
                    ' cMy = 100 and makes the result True; 100 against 100 adds nothing.
                    For Each dr As DataRow In ds.Tables(0).Rows
                        Dim sFun As String = dr.Item("sFun")
                        Dim c As Integer = dr.Item("c")
                        Dim dr1 As DataRow() = dsMy.Tables(0).Select("sFun='" & sFun.Replace("'", "''") & "'")
                        If dr1.Length > 0 Then
                            Dim c1 As Integer = dr1(0).Item("c")
                            If c < c1 Then
                                Dim drAdd As DataRow = tbDatadiff.NewRow
                                drAdd("sFun") = dr.Item("sFun")
                                drAdd("c") = c
                                drAdd("cMy") = c1
                                drAdd("Note") = ""
                                tbDatadiff.Rows.Add(drAdd)
                                kq = True
                            End If
                        End If
                    Next
                End If
            End If
            Return kq
        Catch ex As Exception

        End Try
    End Function
#End Region
#Region "BranchProduct"
    Public Function UpLoadBranchProduct(Optional ByVal ID As String = "") As Boolean
        Try
            Dim bg As New DALBranchProduct
            Dim ds As New DataSet
            Dim dt As DataTable
            If ID = "" Then dt = bg.getList Else dt = bg.getList(ID)
            If dt Is Nothing Then Return False
            ds.Tables.Add(dt)
            Return www.UploadBranchProduct(ds, m_StoreID)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
    ''' <summary>
    ''' Collects each failed row's message into sMsg, separated by '; ', and keeps going. The result
    ''' is True even when rows fail or the reply is Nothing, so failures show only in sMsg. sMsg is
    ''' appended to without being cleared first.
    ''' </summary>
    Public Function DownLoadBranchProduct(Optional ByRef sMsg As String = "", Optional ByVal id As String = "") As Boolean
        Try
            Dim bp As New DALBranchProduct
            Dim ds As DataSet = www.DownLoadBranchProduct
            If Not ds Is Nothing Then
                Dim dt As DataTable = ds.Tables(0)
                Dim dr As DataRow() = dt.Select("s_ID<>''")
                If id <> "" Then dr = dt.Select("s_ID='" & id.Replace("'", "''") & "'")

                For Each row As DataRow In dr
                    Dim obj As MBranchProduct = SetInfoBranchProduct(row)
                    Dim sMsg1 As String = ""
                    If Not bp.UPDATEDB(obj, m_UpdateCodeSystem, sMsg1) Then sMsg &= sMsg1 & "; "
                Next
            End If
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
    ''' <summary>
    ''' i_Ordinal falls back to 1 here, where the other mappers use 0.
    ''' </summary>
    Private Function SetInfoBranchProduct(ByVal dr As DataRow) As MBranchProduct
        Dim db As New MBranchProduct
        db.s_ID = IsNull(dr("s_ID"), "")
        db.s_BranchProduct_ID = IsNull(dr("s_BranchProduct_ID"), "")
        db.s_Name = IsNull(dr("s_Name"), "")
        db.s_Note = IsNull(dr("s_Note"), "")
        db.i_Ordinal = IsNull(dr("i_Ordinal"), 1)
        Return db
    End Function

#End Region
#Region "GroupProduct"
    Public Function UpLoadGroupProduct(Optional ByVal ID As String = "") As Boolean
        Try
            Dim bg As New DALLS_ProductGroups
            Dim ds As New DataSet
            Dim dt As DataTable
            If ID = "" Then dt = bg.getList Else dt = bg.getList(ID)
            If dt Is Nothing Then Return False
            ds.Tables.Add(dt)
            Return www.UploadGroupProduct(ds, m_StoreID)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
    ''' <summary>
    ''' Same as DownLoadBranchProduct, except that sMsg is cleared at the start, so it holds only
    ''' this call's messages.
    ''' </summary>
    Public Function DownLoadGroupProduct(Optional ByRef sMsg As String = "", Optional ByVal id As String = "") As Boolean
        Try
            sMsg = ""
            Dim bp As New DALLS_ProductGroups
            Dim ds As DataSet = www.DownLoadGroupProduct
            If Not ds Is Nothing Then
                Dim dt As DataTable = ds.Tables(0)
                Dim dr As DataRow() = dt.Select("s_ID<>''")
                If id <> "" Then dr = dt.Select("s_ID='" & id.Replace("'", "''") & "'")
                For Each row As DataRow In dr
                    Dim obj As MLS_ProductGroups = SetInfoProductGroup(row)
                    Dim sMsg1 As String = ""
                    If Not bp.UPDATEDB(obj, m_UpdateCodeSystem, sMsg1) Then sMsg &= sMsg1 & "; "
                Next
            End If
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
    ''' <summary>
    ''' Maps a product group row, including s_BranchID, which links the group to a branch product.
    ''' </summary>
    Private Function SetInfoProductGroup(ByVal dr As DataRow) As MLS_ProductGroups
        Dim db As New MLS_ProductGroups
        db.s_ID = IsNull(dr("s_ID"), "")
        db.s_ProductGroup_ID = IsNull(dr("s_ProductGroup_ID"), "")
        db.s_Name = IsNull(dr("s_Name"), "")
        db.s_Note = IsNull(dr("s_Note"), "")
        db.s_BranchID = IsNull(dr("s_BranchID"), "")
        db.i_Ordinal = IsNull(dr("i_Ordinal"), 0)
        Return db
    End Function
#End Region
#Region "Trans Chuyen Tien"
    ''' <summary>
    ''' isAll selects mode 0 for getListUpload, otherwise mode 1, and ID is passed either way. Each
    ''' reply row writes its b_IsSend flag back through UpdateStateUpload, stopping at the first
    ''' update that fails. The result is True whenever no exception occurs, whatever the reply held.
    ''' </summary>
    Public Function UploadTransCur(ByVal ID As String, ByVal isAll As Boolean) As Boolean
        Try
            Dim bt As New DAL_TransCurr
            Dim ds As DataSet
            If isAll Then
                ds = bt.getListUpload(ID, 0)
            Else
                ds = bt.getListUpload(ID, 1)
            End If
            ds = www.UploadTransCur(ds, m_StoreID)
            If Not ds Is Nothing Then
                For Each row As DataRow In ds.Tables(0).Rows
                    If Not bt.UpdateStateUpload(row("s_ID"), IsNull(row("b_IsSend"), False)) Then Exit For
                Next
            End If
            Return True

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
#End Region
#Region "Thu Khac"
    Public Function UploadIncome(ByVal ID As String, ByVal isAll As Boolean) As Boolean
        Try
            Dim bt As New DALLS_Income
            Dim ds As DataSet
            If isAll Then
                ds = bt.getListUpload(ID, 0)
            Else
                ds = bt.getListUpload(ID, 1)
            End If
            ds = www.UploadIncome(ds, m_StoreID)
            If Not ds Is Nothing Then
                For Each row As DataRow In ds.Tables(0).Rows
                    If Not bt.UpdateStateUpload(row("s_ID"), IsNull(row("b_IsSend"), False)) Then Exit For
                Next
            End If
            Return True

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
#End Region
#Region "Chi khac"
    Public Function UploadOutcome(ByVal ID As String, ByVal isAll As Boolean) As Boolean
        Try
            Dim bt As New DALLS_Outcome
            Dim ds As DataSet
            If isAll Then
                ds = bt.getListUpload(ID, 0)
            Else
                ds = bt.getListUpload(ID, 1)
            End If
            ds = www.UploadOutCome(ds, m_StoreID)
            If Not ds Is Nothing Then
                For Each row As DataRow In ds.Tables(0).Rows
                    If Not bt.UpdateStateUpload(row("s_ID"), IsNull(row("b_IsSend"), False)) Then Exit For
                Next
            End If
            Return True

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
#End Region
#Region "HuyThu"
    Public Function DeleteIncome(ByVal ID As String) As Boolean

        Try
            Return www.DeleteIncome(ID)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try


    End Function
#End Region
#Region "HuyChi"
    ''' <summary>
    ''' Reaches www through ModMain explicitly; otherwise it is the same wrapper as DeleteIncome.
    ''' </summary>
    Public Function DeleteOutcome(ByVal ID As String) As Boolean

        Try
            Return ModMain.www.DeleteOutcome(ID)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
    Public Function DelTransCur(ByVal ID As String) As Boolean
        Try
            Return www.DelTransCur(ID)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
#End Region

#Region "download Order"
    ''' <summary>
    ''' Unlike the update wrappers, these fetches swallow exceptions without a message and return
    ''' Nothing. A Nothing result therefore does not tell a failed call from a Nothing reply.
    ''' </summary>
    Public Function DownLoadOrder() As DataSet
        Try
            Return www.DownLoadOrder(m_StoreID)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    Public Function DownLoadOrderReturn() As DataSet
        Try
            Return www.DownLoadOrderReturn(m_StoreID)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
#End Region
#Region "UploadbeginAll"
    ''' <summary>
    ''' Sets an order return's download state at www for m_StoreID.
    ''' </summary>
    Public Function UpdateDownLoadOrderReturn(ByVal ID As String, ByVal isDownload As Boolean) As Boolean
        Try
            Return www.UpdateDownloadOrderReturn(ID, isDownload, m_StoreID)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Function
    Public Function DownLoadImport() As DataSet
        Try
            Return www.DownLoadImport(m_StoreID)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Sets an import's download state at www for m_StoreID. DelImportOrther calls it with False
    ''' for numbers CheckNumberIsDownLoad reports.
    ''' </summary>
    Public Function UpdateDownLoadImport(ByVal ID As String, ByVal isDownload As Boolean) As Boolean
        Try
            Return www.UpdateDownloadImport(ID, isDownload, m_StoreID)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Function
    Public Function DownLoadQuote() As DataSet
        Try
            Return www.DownLoadQuote(m_StoreID)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    Public Function DownLoadPurchaseImport() As DataSet
        Try
            Return www.DownLoadPurchaseImport(m_StoreID)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    Public Function DownLoadPurchaseOrder() As DataSet
        Try
            Return www.DownLoadPurchaseOrder(m_StoreID)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
#End Region
#Region "CountDownLoad"
    ''' <summary>
    ''' Returns only the first table of www's count set. It returns Nothing when the set is missing
    ''' or the call throws.
    ''' </summary>
    Public Function CountDownLoadAll() As DataTable
        Try
            Dim ds As DataSet = www.CountDownLoadAll(m_StoreID)
            If Not ds Is Nothing Then
                Return ds.Tables(0)
            Else
                Return Nothing
            End If

        Catch ex As Exception
            Return Nothing
        End Try
    End Function
#End Region
    ''' <summary>
    ''' These three begin uploads have no Try block, so an exception from the DAL or www reaches the
    ''' caller instead of becoming False.
    ''' </summary>
    Public Function UploadBeginObjectDebt() As Boolean
        Dim bo As New DALLS_Objects
        Dim dt As DataTable = bo.getListDebt
        Dim ds As New DataSet
        ds.Tables.Add(dt)
        Return www.UploadBeginObjectDebt(ds, m_StoreID)
    End Function
    ''' <summary>
    ''' Sends the full local currency list with m_StoreID and returns www's result.
    ''' </summary>
    Public Function UploadCurrencyBegin() As Boolean
        Dim cu As New DALLS_Currency
        Dim dt As DataTable = cu.getList
        Dim ds As New DataSet
        ds.Tables.Add(dt)
        Return www.UploadCurrencyBegin(ds, m_StoreID)
    End Function
    ''' <summary>
    ''' Sends the full local bank list with m_StoreID and returns www's result.
    ''' </summary>
    Public Function UploadBankBegin() As Boolean
        Dim bank As New DALBank
        Dim dt As DataTable = bank.getList
        Dim ds As New DataSet
        ds.Tables.Add(dt)
        Return www.UploadBankBegin(ds, m_StoreID)
    End Function
    Public Function getDataDelete(ByVal daymonth As Date) As DataSet
        Try
            Return www.GetDataDelete(daymonth)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    Public Function delDataDelete() As Boolean
        Try
            Return www.DelDataDelete()
        Catch ex As Exception

            Return False
        End Try
    End Function

#Region "Download priceLevel"
    Public Function DownloadPriceLevelFromHQ(Optional ByVal id As String = "") As Boolean
        Dim kq As Boolean = True

        Return kq
    End Function
    ''' <summary>
    ''' Used by DownloadProduct_OLD. b_Type, b_Increase and isActive fall back to False, and
    ''' f_Percent and i_Cost to 0.
    ''' </summary>
    Private Function SetInfoPriceLevel(ByVal dr As DataRow) As MLS_PriceLevel
        Dim db As New MLS_PriceLevel
        db.s_ID = IsNull(dr("s_ID"), "")
        db.s_Name = IsNull(dr("s_Name"), "")
        db.b_Type = IsNull(dr("b_Type"), False)
        db.f_Percent = IsNull(dr("f_Percent"), 0)
        db.b_Increase = IsNull(dr("b_Increase"), False)
        db.i_Cost = IsNull(dr("i_Cost"), 0)
        db.isActive = IsNull(dr("isActive"), False)
        Return db
    End Function
    ''' <summary>
    ''' Builds one detail entry per row of one price level, in array order. isSelect falls back to
    ''' 0.
    ''' </summary>
    Private Function SetInfoDetailPriceLevel(ByVal DF() As DataRow) As IList(Of MPR_PriceLevel_Detail)
        Dim lst As IList(Of MPR_PriceLevel_Detail) = New List(Of MPR_PriceLevel_Detail)
        Dim db As MPR_PriceLevel_Detail
        Dim dr As DataRow
        For Each dr In DF
            db = New MPR_PriceLevel_Detail
            db.m_UnitPrice = IsNull(dr("m_CustomPrice"), 0)
            db.m_CustomPrice = IsNull(dr("m_CustomPrice"), 0)
            db.s_PriceLevel_ID = IsNull(dr("s_PriceLevel_ID"), "")
            db.s_Product_ID = IsNull(dr("s_Product_ID"), "")
            db.isSelect = IsNull(dr("isSelect"), 0)
            lst.Add(db)
        Next
        Return lst
    End Function
#End Region

End Class
