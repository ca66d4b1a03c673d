' Wraps SQL Server access and builds reusable SQL fragments for stock, price-level, bank and
' rights queries. The constructor gathers server, database, user and password from a shared
' connection string or an XML config file, and getConnectString turns them into a connection
' string unless an explicit one was set. Data methods come in pairs: one opens a short-lived
' connection per call, the other runs on a caller's M_Connection transaction and rolls it back on
' failure. Most methods catch failures, log them to PR_Events through WriteLog, raise _error and
' return False or Nothing instead of throwing. Helpers such as FillQuidoiDVT, TinhGiavonTrungBinh
' and AddQtySale chain these calls to fill temporary tables, update products or extend a caller's
' DataTable.
Imports System.Data.SqlClient
Imports System.Drawing
Imports System.Windows.Forms
Imports TorbeVia.Model
Imports TorbeVia.Ulti
Imports System.IO
Public Class DALSQL
#Region "--- Event ----"
    ''' <summary>
    ''' Raised with the failure message whenever a data call fails; most methods only return False
    ''' or Nothing, so this event is where a subscriber learns the reason.
    ''' </summary>
    Public Event _error(ByVal message As String)
    ''' <summary>
    ''' Returns m_Multichinhanh, the same flag DanhSachKhoPhanQuyen checks before adding the
    ''' Machinhanh filter from PhanQuyenChinhanh.
    ''' </summary>
    Public ReadOnly Property IsMultichinhanh() As Boolean
        Get
            Return m_Multichinhanh
        End Get
    End Property
    ''' <summary>
    ''' Clears every TmpQuidoiDVT row of one document; FillQuidoiDVT calls it from its catch so an
    ''' exception does not leave a half-filled document behind.
    ''' </summary>
    Public Function RemoveQuidoiDVT(ByVal Number_ID As String) As Boolean
        Return execSQL("Delete from TmpQuidoiDVT where Number_ID=@Number_ID", New SqlParameter("@Number_ID", Number_ID))
    End Function
    ''' <summary>
    ''' Splits each detail line's base-unit quantity of document Number_ID over the product's units,
    ''' largest factor first, and stores up to five quantity/unit/factor triples per line in
    ''' TmpQuidoiDVT. iType picks the detail source from 1 to 5; any other value returns False once
    ''' the purge below has run. Each line goes through Quidoile, first for the whole part and then
    ''' for the fraction, before its row is inserted.
    ''' </summary>
    Public Function FillQuidoiDVT(ByVal Number_ID As String, ByVal iType As Integer) As Boolean
        Try
            Dim dNow As Date = getDateSrv()
            ' The cutoff comes from the server clock through getDateSrv, so rows from earlier days
            ' are purged; deleting this Number_ID as well makes a refill replace its earlier rows
            ' instead of adding to them.
            If Not execSQL("Delete from TmpQuidoiDVT where dtCreate<'" & Format(dNow, "yyyy-MM-dd") & "' OR Number_ID=@Number_ID", New SqlParameter("@Number_ID", Number_ID)) Then Return False
            Dim sSQL As String = ""


            ' Each branch returns s_ID, s_Product_ID and Qty; in branches 1 to 4 Qty is the line
            ' quantity times its conversion factor, i.e. the amount in the base unit, so 3 cartons
            ' with factor 12 give Qty 36.
            Select Case iType
                Case 1
                    sSQL = "Select s_ID,s_Product_ID,Qty=f_Quantity*f_Convert from V_FullOrderDetails where s_OrderID=@Number_ID"
                Case 2
                    sSQL = "Select s_ID,s_Product_ID,Qty=f_Quantity*f_Convert from PR_PurchaseOrderDetails where s_OrderID=@Number_ID"
                Case 3
                    sSQL = "Select s_ID,s_Product_ID,Qty=f_Quantity*f_Convert from PR_OrderDetail_Other where s_OrderID=@Number_ID"
                Case 4
                    sSQL = "Select s_ID,s_Product_ID,Qty=f_Quantity*f_Exchange from PR_TransDetails where s_NumberID=@Number_ID"
                Case 5
                    ' Case 5 first has the stored procedure fill TmpProductOrderTotal for this ID
                    ' and then reads those rows back, renaming Product_ID so the loop can read
                    ' s_Product_ID for every source.
                    If Not execSQL("Exec sp_FillTmpProductOrderTotal @ID", New SqlParameter("@ID", Number_ID)) Then Return False
                    sSQL = "Select s_ID,s_Product_ID=Product_ID,Qty from [TmpProductOrderTotal] where [Number_ID]=@Number_ID"
                Case Else
                    Return False
            End Select

            ' A failed query gives Nothing from getTableSQL and ends the fill with False; the rows
            ' purged above stay deleted.
            Dim tb As DataTable = getTableSQL(sSQL, New SqlParameter("@Number_ID", Number_ID))
            If tb Is Nothing Then Return False
            ' Template with the three columns Quidoile writes: unit name, quantity in that unit
            ' and the unit's factor to the base unit.
            Dim tbQD As New DataTable
            tbQD.Columns.Add("s_Unit")
            tbQD.Columns.Add("Qty", GetType(Double))
            tbQD.Columns.Add("Ex", GetType(Double))
            For Each r As DataRow In tb.Rows
                ' Copy then Clear gives an empty table with tbQD's columns, so each detail line
                ' collects its unit rows in a fresh table.
                Dim tbCopy As DataTable = tbQD.Copy
                tbCopy.Clear()
                Dim s_Product_ID As String = r("s_Product_ID").ToString
                ' A NULL quantity counts as 0; with 0 neither Quidoile call runs, tbCopy stays
                ' empty and the line gets no TmpQuidoiDVT row.
                Dim Slg As Double = IsNull(r("Qty"), 0)
                Dim s_ID As String = r("s_ID").ToString
                ' The Ls_Products row adds the base unit with factor 1 and the union adds
                ' alternate units whose factor is above 1, sorted largest first; Quidoile relies
                ' on this order, and the base unit comes last whenever the product row exists.
                sSQL = "Select s_Unit,CAST(1 as float) as Ex from Ls_Products where s_ID=@Product_ID"
                sSQL = sSQL & " UNION ALL"
                sSQL = sSQL & " Select s_Unit,f_ConvertedQuantity as Ex from PR_Product_Units where s_Product_ID=@Product_ID"
                sSQL = sSQL & " AND f_ConvertedQuantity>1"
                sSQL = sSQL & " Order by Ex desc"
                Dim tbU As DataTable = getTableSQL(sSQL, New SqlParameter("@Product_ID", s_Product_ID))
                Dim s1 As String = ""
                ' The quantity is split on the point in its text: for Slg 27.5, datas is
                ' {"27","5"}; the whole part is split with integer division and the digits after
                ' the point are handled in the block further down.
                Dim datas() As String = Slg.ToString.Split(New Char() {"."c})
                Dim Qty As Integer = CInt(datas(0))
                ' A zero whole part skips Quidoile and leaves tbCopy empty, so the fraction block
                ' below then supplies the unit rows itself.
                If Qty <> 0 Then
                    ' For 27 with units Carton (12) and the base unit (1), Quidoile adds (Carton,
                    ' 2, 12) and (base, 3, 1) to tbCopy, since 27 \ 12 = 2 leaves 3.
                    s1 = Quidoile(Qty, tbU, tbCopy)
                End If

                Dim y As Double = 0

                If datas.Length = 2 Then
                    ' y only tests whether the digits after the point are non-zero; the string
                    ' converts implicitly to a Double.
                    y = datas(1)
                End If
                If y > 0 Then
                    ' Prefixing "0." to the digits after the point rebuilds the fraction as it
                    ' appears in the number's text; for 27.5 this gives 0.5.
                    Dim dSlg As Double = ("0." + datas(1)) * 1
                    ' A fraction is below every factor, so it only gives Qty 0 rows and then one
                    ' remainder row in the smallest unit. The remainder is added to the smallest
                    ' unit's row, so each unit keeps a single slot.
                    Dim tbFrac As DataTable = tbCopy.Clone
                    Dim s2 As String = Quidoile(dSlg, tbU, tbFrac)
                    If tbFrac.Rows.Count > 1 Then
                        ' With a zero whole part tbCopy is still empty, so every fraction row but
                        ' the trailing remainder is copied in first; for 0.5 and the two units
                        ' above, tbCopy gets (Carton, 0, 12) and (base, 0, 1).
                        If tbCopy.Rows.Count = 0 Then
                            For i As Integer = 0 To tbFrac.Rows.Count - 2
                                tbCopy.ImportRow(tbFrac.Rows(i))
                            Next
                        End If
                        ' The last tbCopy row is the smallest unit's slot; adding the remainder
                        ' there turns 27.5 into (Carton, 2, 12) and (base, 3.5, 1).
                        Dim rEnd As DataRow = tbCopy.Rows(tbCopy.Rows.Count - 1)
                        rEnd("Qty") = CDbl(rEnd("Qty")) + CDbl(tbFrac.Rows(tbFrac.Rows.Count - 1)("Qty"))
                    End If
                    If s2 <> "" Then
                        If s1 <> "" Then
                            s1 &= ", " & s2
                        Else
                            s1 = s2
                        End If
                    End If
                End If

                ' A product with no unit rows also ends here: Quidoile then fails on the missing
                ' last unit, returns an empty string and adds no rows, so the line writes nothing.
                If tbCopy.Rows.Count = 0 Then
                    Continue For
                End If
                ' The INSERT is built column by column, so it names only as many Q/U/Ex groups as
                ' there are unit rows, up to five.
                Dim sSql_Insert As String = "Insert into TmpQuidoiDVT(dtCreate,Number_ID,Detail_ID"
                Dim sSql_Insert1 As String = " values(@dNow,@Number_ID,@Detail_ID"
                ' The array holds three slots per unit row plus the three fixed parameters; slots
                ' left unfilled after the loop stops at five stay Nothing, and execSQL skips
                ' Nothing entries when it adds parameters.
                Dim listPar(tbCopy.Rows.Count * 3 + 2) As SqlParameter
                ' Every row of this fill is stamped with the server time read at the start, which
                ' the next fill's purge compares with the current day.
                listPar(0) = New SqlParameter("@dNow", dNow)
                listPar(1) = New SqlParameter("@Number_ID", Number_ID)
                listPar(2) = New SqlParameter("@Detail_ID", s_ID)
                Dim y1 As Integer = 1
                Dim icount As Integer = 3
                For Each r1 As DataRow In tbCopy.Rows
                    ' Only five Q/U/Ex groups are written, so with more than five rows the rows
                    ' after the fifth, the smallest units and any remainder, are not stored.
                    If y1 > 5 Then Exit For
                    sSql_Insert = sSql_Insert & ",Q" & y1.ToString & ",U" & y1.ToString & ",Ex" & y1.ToString
                    sSql_Insert1 = sSql_Insert1 & ",@Q" & y1.ToString & ",@U" & y1.ToString & ",@Ex" & y1.ToString
                    listPar(icount) = New SqlParameter("@Q" & y1.ToString, r1("Qty"))
                    icount = icount + 1
                    listPar(icount) = New SqlParameter("@U" & y1.ToString, r1("s_Unit"))
                    icount = icount + 1
                    listPar(icount) = New SqlParameter("@Ex" & y1.ToString, r1("Ex"))
                    y1 = y1 + 1
                    icount = icount + 1
                    tbQD.ImportRow(r1)
                Next
                sSql_Insert = sSql_Insert & ")"
                sSql_Insert1 = sSql_Insert1 & ")"
                Dim sSqlExec As String = sSql_Insert & sSql_Insert1
                ' Each line is inserted on its own connection, so lines already written stay when
                ' a later insert returns False; only an exception reaches the catch that deletes
                ' them.
                If Not execSQL(sSqlExec, listPar) Then Return False

            Next
            Return True
        Catch ex As Exception
            WriteLog("FillQuidoiDVT;(" & ex.Message & ")")
            RaiseEvent _error(ex.Message)
            ' Removes the rows this call may already have inserted before the exception, after the
            ' failure has been logged and raised.
            RemoveQuidoiDVT(Number_ID)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Splits Slg greedily over tbUnit's rows in their order, appending one (unit, quantity,
    ''' factor) row per unit to tbQD and returning text such as "2 Carton(12), 3 Piece". Units whose
    ''' factor is above the amount left still get a row with quantity 0, so the rows line up with
    ''' tbUnit's. Whatever is left after the last unit, such as a fraction, becomes one extra row in
    ''' the last unit, shown with up to four decimals.
    ''' </summary>
    Public Function Quidoile(ByVal Slg As Double, ByVal tbUnit As DataTable, ByVal tbQD As DataTable) As String
        Try
            Dim result As String = ""
            Dim Slg1 As Double = Slg
            For Each Dr As DataRow In tbUnit.Rows
                Dim Dvt1 As String = ""
                Dim Ex1 As Double = IsNull(Dr("Ex"), 0)
                ' A missing or sub-1 factor counts as 1, which keeps the integer division below
                ' from dividing by zero.
                If Ex1 < 1 Then Ex1 = 1
                Dvt1 = Dr("s_Unit").ToString
                Dim Qty As Integer = 0
                If Ex1 >= 1 AndAlso Slg1 >= Ex1 Then
                    ' Both sides are rounded to Long before the integer division, while the
                    ' subtraction below uses the unrounded factor; for Slg1 27 and Ex1 12, Qty is
                    ' 2 and Slg1 becomes 3.
                    Qty = CLng(Slg1) \ CLng(Ex1)
                    If result = "" Then
                        If Ex1 <> 1 Then
                            result = Format(Qty, "#,##0") & " " & Dvt1 & "(" & Ex1.ToString & ")"
                        Else
                            result = Format(Qty, "#,##0") & " " & Dvt1
                        End If
                    Else
                        If Ex1 <> 1 Then
                            result = result & ", " & Format(Qty, "#,##0") & " " & Dvt1 & "(" & Ex1.ToString & ")"
                        Else
                            result = result & ", " & Format(Qty, "#,##0") & " " & Dvt1
                        End If
                    End If
                    Slg1 = Slg1 - Qty * Ex1
                End If
                ' Added even when Qty is 0, keeping one row per unit in tbUnit's order.
                tbQD.Rows.Add(Dvt1, Qty, Ex1)
            Next
            ' Something is left only when the amount was fractional or below the last factor; e.g.
            ' 0.5 over factors 12 and 1 stays 0.5 and becomes an extra row (last unit, 0.5, its
            ' factor).
            If Slg1 > 0 Then
                Dim Slg_End As Double = Slg1
                Dim iCount As Integer = tbUnit.Rows.Count - 1
                ' The last unit row has the smallest factor under FillQuidoiDVT's descending sort;
                ' with no unit rows the index is -1, the access throws and the catch returns an
                ' empty string.
                Dim drLast As DataRow = tbUnit.Rows(iCount)
                Dim Ex_End As Double = IsNull(drLast("Ex"), 0)
                If Ex_End < 1 Then Ex_End = 1
                Dim Dvt_End As String = drLast("s_Unit").ToString
                If result = "" Then
                    If Ex_End <> 1 Then
                        result = Format(Slg_End, "#,##0.####") & " " & Dvt_End & "(" & Ex_End.ToString & ")"
                    Else
                        result = Format(Slg_End, "#,##0.####") & " " & Dvt_End
                    End If
                Else
                    If Ex_End <> 1 Then
                        result = result & ", " & Format(Slg_End, "#,##0.####") & " " & Dvt_End & "(" & Ex_End.ToString & ")"
                    Else
                        result = result & ", " & Format(Slg_End, "#,##0.####") & " " & Dvt_End
                    End If
                End If
                tbQD.Rows.Add(Dvt_End, Slg_End, Ex_End)
            End If
            Return result
        Catch ex As Exception
            ' The error is dropped; tbQD keeps whatever rows were added before the failure.
            Return ""
        End Try

    End Function
#End Region

#Region "--- Khai báo biến ---"
    Private strConn As String
    Private isWeb As Boolean
    ''' <summary>
    ''' Shared by every instance; when non-empty the constructor reads server, database, user and
    ''' password from it, in that order, as four key=value pieces separated by semicolons, and
    ''' ignores the config file.
    ''' </summary>
    Public Shared ConnectString2WebReport As String = ""
#End Region

#Region "--- Contructor ---"
    ''' <summary>
    ''' Connection parts filled by the constructor and the public properties; getConnectString and
    ''' TestConnectDB build a connection string from them and SaveConfig writes them to the config
    ''' file.
    ''' </summary>
    Private ser As String
    Private db As String
    Private uid As String
    Private pass As String
    Public Sub New()
        ' A non-blank ConnectBMS app setting becomes strConn, which getConnectString returns ahead
        ' of the parts read below; the parts are still loaded for the properties and SaveConfig.
        strConn = System.Configuration.ConfigurationSettings.AppSettings.Get("ConnectBMS")
        isWeb = False
        msgerr = ""
        uti = New ClsUti
        ' Timeout in seconds applied to every SqlCommand this class builds; 1500 seconds is 25
        ' minutes.
        iCommandTimeOut = 1500
        m_isWriteLog = True
        If ConnectString2WebReport = "" Then
            ' When no path was set beforehand, the config file defaults to Config.dat beside the
            ' executable.
            If sPathFileConfig = "" Then sPathFileConfig = IO.Path.Combine(Application.StartupPath, "Config.dat")
            ser = ""
            db = ""
            uid = ""
            pass = ""
            If My.Computer.FileSystem.FileExists(sPathFileConfig) Then
                Dim ds As New DataSet
                Try
                    ' The first attempt reads the file as a DataSet with its schema; if that
                    ' throws, a message box is shown and the file is parsed again below as plain
                    ' XML.
                    ds.ReadXmlSchema(sPathFileConfig)
                    ds.ReadXml(sPathFileConfig)
                Catch ex As Exception
                    MsgBox(ex.Message & "(Bị lỗi đọc file '" + sPathFileConfig & "')", MsgBoxStyle.Critical)
                    ds = Nothing
                End Try
                If ds Is Nothing Then
                    Try
                        ds = New DataSet
                        Dim str As String = System.IO.File.ReadAllText(sPathFileConfig)
                        If str <> "" Then
                            Dim doc As New System.Xml.XmlDocument
                            ' With no resolver the XmlDocument does not fetch external entities or
                            ' DTDs named in the file.
                            doc.XmlResolver = Nothing
                            doc.LoadXml(str)
                            Dim StreamReader As New System.Xml.XmlNodeReader(doc)
                            ds.ReadXml(StreamReader)
                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message & "(Bị lỗi đọc file '" + sPathFileConfig & "')", MsgBoxStyle.Critical)
                        ds = Nothing
                    End Try
                End If
                ' Without a ConfigConnect table the parts stay empty, so getConnectString later
                ' raises _error unless strConn was set.
                If ds Is Nothing OrElse Not ds.Tables.Contains("ConfigConnect") Then Return
                Dim tb As DataTable = ds.Tables("ConfigConnect")

                ' Every row overwrites the parts, so with several rows the last one wins; a
                ' missing column keeps the earlier value.
                For Each row As DataRow In tb.Rows
                    If tb.Columns.Contains("srv") Then ser = IsNull(row("srv"), "")
                    If tb.Columns.Contains("db") Then db = IsNull(row("db"), "")
                    If tb.Columns.Contains("uid") Then uid = IsNull(row("uid"), "")
                    If tb.Columns.Contains("pwd") Then pass = IsNull(row("pwd"), "")
                    ' Stored passwords pass through uti.Decrypt1 unless they equal the literal in
                    ' this test, which is kept as written; SaveConfig stores passwords through
                    ' Encrypt1.
                    If pass <> "<DEFAULT_PASSWORD>" Then pass = uti.Decrypt1(pass)
                Next
            End If
        Else
            Dim arr() As String = ConnectString2WebReport.Split(New Char() {";"c})
            If arr.Length >= 4 Then
                ' Each piece keeps its text after the first '=' up to any further '=';
                ' "Server=S;Database=D;UID=U;PWD=P" yields S, D, U and P. With fewer than four
                ' pieces the parts stay Nothing, which VB compares equal to an empty string.
                ser = arr(0).ToString().Split(New Char() {"="c})(1).ToString()
                db = arr(1).ToString().Split(New Char() {"="c})(1).ToString()
                uid = arr(2).ToString().Split(New Char() {"="c})(1).ToString()
                pass = arr(3).ToString().Split(New Char() {"="c})(1).ToString()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Writes the current parts as a one-row ConfigConnect table to the config path with the
    ''' password encrypted, then blanks strConn so getConnectString builds from these parts from now
    ''' on. Errors only show a message box.
    ''' </summary>
    Public Sub SaveConfig()
        Try
            Dim dr As DataRow
            Dim ds As DataSet
            Dim dtcomputers As DataTable
            dtcomputers = New DataTable()
            With dtcomputers
                .Columns.Add("srv")
                .Columns.Add("uid")
                .Columns.Add("pwd")
                .Columns.Add("db")
            End With
            dr = dtcomputers.NewRow
            dr("srv") = ser
            dr("db") = db
            dr("uid") = uid
            dr("pwd") = uti.Encrypt1(pass)
            dtcomputers.Rows.Add(dr)
            dtcomputers.TableName = "ConfigConnect"
            ds = New DataSet
            ds.Tables.Add(dtcomputers)
            ds.WriteXml(sPathFileConfig)
            strConn = ""
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub
    ''' <summary>
    ''' Changes the file SaveConfig writes to.
    ''' </summary>
    Public Property PathFileConfig() As String
        Get
            Return sPathFileConfig
        End Get
        Set(ByVal value As String)
            sPathFileConfig = value
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Setting a non-blank value makes getConnectString return it as is, ignoring Server, Database,
    ''' UserName and Password.
    ''' </summary>
    <System.ComponentModel.DescriptionAttribute("Thiết lập Chuỗi kết nối theo cách của bạn.")> _
    Public Property connectString() As String
        Get
            Return strConn
        End Get
        Set(ByVal value As String)
            strConn = value
        End Set
    End Property
    <System.ComponentModel.DescriptionAttribute("Thiết lập tên server mà bạn sẽ kết nối.")> _
    Public Property Server() As String
        Get
            Return ser
        End Get
        Set(ByVal value As String)
            ser = value
        End Set
    End Property
    <System.ComponentModel.DescriptionAttribute("Thiết lập database sẽ sử dụng.")> _
    Public Property Database() As String
        Get
            Return db
        End Get
        Set(ByVal value As String)
            db = value
        End Set
    End Property
    <System.ComponentModel.DescriptionAttribute("Tên dùng để kết nối đến server.")> _
    Public Property UserName() As String
        Get
            Return uid
        End Get
        Set(ByVal value As String)
            uid = value
        End Set
    End Property
    <System.ComponentModel.DescriptionAttribute("Password dung để kết nối với server.")> _
    Public Property Password() As String
        Get
            Return pass
        End Get
        Set(ByVal value As String)
            pass = value
        End Set
    End Property

#Region "--- Khai báo biến ---"

    Private iCommandTimeOut As Integer
    ''' <summary>
    ''' Read each time a command is built, so a change applies to commands created afterwards.
    ''' </summary>
    Public Property CommandTimeOut() As Integer
        Get
            Return iCommandTimeOut
        End Get
        Set(ByVal Value As Integer)
            iCommandTimeOut = Value
        End Set
    End Property

#End Region

#Region "--- Hàm, sub dùng trong Class ---"
    ''' <summary>
    ''' Last error text, set by WriteLog and execSQL(sConn, strSQL); only the constructor and the
    ''' msgError setter clear it.
    ''' </summary>
    Private msgerr As String
    Private uti As ClsUti
    ''' <summary>
    ''' When False, WriteLog returns True without writing.
    ''' </summary>
    Private m_isWriteLog As Boolean

    <System.ComponentModel.DescriptionAttribute("Lấy chuỗi kết nối.")> _
    Protected Function getConnectString() As String
        ' An explicit strConn wins; otherwise server and database must be filled, while user id
        ' and password are added as given, even when empty.
        If strConn IsNot Nothing AndAlso strConn.Trim <> "" Then
            Return strConn
        Else
            If ser = "" Or db = "" Then
                RaiseEvent _error("Không lấy được thông tin kết nối")
                Return ""
            End If
            Dim ConnectString As String = "data source=" & ser + ";" & _
"initial catalog=" & db + ";" & _
"user id =" & uid + ";" & _
      "password=" + pass + ";"
            Return ConnectString
        End If
    End Function
    ''' <summary>
    ''' Builds the connection string from the parts, stores it in strConn so later calls use it, and
    ''' opens and closes one connection to check it; an empty user returns False without trying.
    ''' Errors here are dropped, so _error is not raised.
    ''' </summary>
    Public Function TestConnectDB() As Boolean
        Try
            If ser = "" OrElse db = "" OrElse uid = "" Then Return False
            strConn = "data source=" & ser & ";initial catalog=" & db & ";user id =" & uid & ";password=" + pass + ";"
            Dim cn As New SqlConnection(strConn)
            cn.Open()
            cn.Close()
            ClearPool(cn)
            Return True
        Catch ex As Exception
        End Try
        Return False
    End Function
    ''' <summary>
    ''' Tries only the given string, leaving strConn untouched, and raises _error with the failure
    ''' message.
    ''' </summary>
    Public Function TestConnectDB(ByVal sConn As String) As Boolean
        Try

            Dim cn As New SqlConnection(sConn)
            cn.Open()
            cn.Close()
            ClearPool(cn)
            Return True
        Catch ex As Exception
            RaiseEvent _error(ex.Message)
        End Try
        Return False
    End Function
    Protected Function getNewID() As String
        Dim ID As String = Guid.NewGuid().ToString()
        Return ID
    End Function
    ''' <summary>
    ''' Returns the database server's clock, so date cutoffs agree across clients; if the query
    ''' fails it falls back to this machine's Now.
    ''' </summary>
    Public Function getDateSrv() As DateTime
        Dim dt As DataTable = getTableSQL("Select getdate() as D")
        If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then Return dt.Rows(0)("D")
        Return Now
    End Function

    ''' <summary>
    ''' Opens a connection and starts a read-committed transaction on it, returning both inside an
    ''' M_Connection for the cn overloads below. Nothing here closes the connection or ends the
    ''' transaction; that is left to the caller through M_Connection. A Nothing result, on a missing
    ''' connection string or a failed open, makes the cn overloads run without a transaction.
    ''' </summary>
    Public Function CreateTransaction() As M_Connection
        Try
            Dim sConn As String = getConnectString()
            If sConn = "" Then
                WriteLog("Lỗi lấy chuỗi kết nối")
                Return Nothing
            End If
            Dim trans As SqlTransaction = Nothing
            Dim cn As SqlConnection = Nothing
            cn = New SqlConnection(sConn)
            cn.Open()
            trans = cn.BeginTransaction(IsolationLevel.ReadCommitted)
            Dim mCn As New M_Connection
            mCn.cnn = cn
            mCn.m_Transaction = trans
            Return mCn
        Catch ex As Exception
            WriteLog("Lỗi kết nối: " & ex.Message)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Runs strSQL on a new connection and returns each result set as a table of the DataSet, in
    ''' statement order.
    ''' </summary>
    Protected Function getDatasetSQL(ByVal strSQL As String, ByVal ParamArray listParameter() As SqlParameter) As DataSet
        Dim cn As New SqlConnection(getConnectString())
        Try
            cn.Open()
        Catch ex As Exception
            ' An unusable connection string, including the empty one getConnectString returns
            ' after raising _error, ends here with Nothing and no log entry.
            Return Nothing
        End Try
        Try
            Dim com As New SqlCommand(strSQL, cn)
            If listParameter IsNot Nothing Then
                For Each par As SqlParameter In listParameter
                    If par IsNot Nothing Then
                        ' Nothing and DBNull values become an empty string, so these helpers never
                        ' send SQL NULL through a parameter; a SqlParameter can belong to one
                        ' command only, so each call needs new parameter objects.
                        If par.Value Is Nothing Then par.Value = ""
                        If IsDBNull(par.Value) Then par.Value = ""
                        com.Parameters.Add(par)
                    End If
                Next
            End If
            com.CommandType = CommandType.Text
            com.CommandTimeout = iCommandTimeOut
            Dim da As New SqlDataAdapter(com)
            Dim ds As New DataSet
            da.Fill(ds)
            cn.Close()
            ClearPool(cn)
            Return ds
        Catch ex As Exception
            cn.Close()
            WriteLog(strSQL & ";(" & ex.Message & ")")
            RaiseEvent _error(ex.Message)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Runs on the caller's transaction; a Nothing cn falls back to the standalone overload, while
    ''' a cn without a transaction is logged and returns Nothing. Any failure calls cn.Rollback, so
    ''' after Nothing the caller's transaction is over and further cn calls should not follow.
    ''' </summary>
    Public Function getDatasetSQL(ByVal cn As M_Connection, ByVal strSQL As String, ByVal ParamArray listParameter() As SqlParameter) As DataSet
        If cn Is Nothing Then Return getDatasetSQL(strSQL, listParameter)
        Try
            If cn.m_Transaction Is Nothing Then
                WriteLog("Transaction is nothing")
                Return Nothing
            End If
            Dim com As New SqlCommand(strSQL, cn.cnn)
            com.CommandType = CommandType.Text
            com.CommandTimeout = iCommandTimeOut
            com.Transaction = cn.m_Transaction
            If Not IsNothing(listParameter) Then
                For Each par As SqlParameter In listParameter
                    If par IsNot Nothing Then
                        If par.Value Is Nothing Then par.Value = ""
                        If IsDBNull(par.Value) Then par.Value = ""
                        com.Parameters.Add(par)
                    End If
                Next
            End If
            Dim ds As New DataSet
            Dim da As New SqlDataAdapter(com)
            da.Fill(ds)
            Return ds
        Catch ex As Exception
            cn.Rollback()
            WriteLog(strSQL & ";(" & ex.Message & ")")
            RaiseEvent _error(ex.Message)
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Runs one non-query on its own connection and reports only success; the affected row count is
    ''' not returned, so a statement matching no rows still gives True.
    ''' </summary>
    Public Function execSQL(ByVal strSQL As String, ByVal ParamArray listParameter() As SqlParameter) As Boolean
        Dim cn As SqlConnection = Nothing
        Try
            Dim sConn As String = getConnectString()
            If sConn = "" Then
                WriteLog("Lỗi lấy chuỗi kết nối ID")
                Return False
            End If
            cn = New SqlConnection(sConn)
            cn.Open()
            Dim com As New SqlCommand(strSQL, cn)
            com.CommandType = CommandType.Text
            com.CommandTimeout = iCommandTimeOut
            If Not IsNothing(listParameter) Then
                For Each par As SqlParameter In listParameter
                    If par IsNot Nothing Then
                        If par.Value Is Nothing Then par.Value = ""
                        If IsDBNull(par.Value) Then par.Value = ""
                        com.Parameters.Add(par)
                    End If
                Next
            End If
            com.ExecuteNonQuery()
            cn.Close()
            ClearPool(cn)
            Return True
        Catch ex As Exception
            If cn IsNot Nothing AndAlso cn.State = ConnectionState.Open Then cn.Close()
            WriteLog(strSQL & ";(" & ex.Message & ")")
            RaiseEvent _error(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Same as above on the caller's transaction; on failure it rolls back through cn first, and
    ''' WriteLog writes on its own connection, so the log row is not part of the rolled-back work.
    ''' </summary>
    Public Function execSQL(ByVal cn As M_Connection, ByVal strSQL As String, ByVal ParamArray listParameter() As SqlParameter) As Boolean
        If cn Is Nothing Then Return execSQL(strSQL, listParameter)
        Try
            If cn.m_Transaction Is Nothing Then
                WriteLog("Transaction is nothing")
                Return False
            End If
            Dim com As New SqlCommand(strSQL, cn.cnn)
            com.CommandType = CommandType.Text
            com.CommandTimeout = iCommandTimeOut
            com.Transaction = cn.m_Transaction
            If Not IsNothing(listParameter) Then
                For Each par As SqlParameter In listParameter
                    If par IsNot Nothing Then
                        If par.Value Is Nothing Then par.Value = ""
                        If IsDBNull(par.Value) Then par.Value = ""
                        com.Parameters.Add(par)
                    End If
                Next
            End If
            com.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            cn.Rollback()
            WriteLog(strSQL & ";(" & ex.Message & ")")
            RaiseEvent _error(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns only the first result set; otherwise it behaves like the transactional
    ''' getDatasetSQL.
    ''' </summary>
    Public Function getTableSQL(ByVal cn As M_Connection, ByVal strSQL As String, ByVal ParamArray listParameter() As SqlParameter) As DataTable
        If cn Is Nothing Then Return getTableSQL(strSQL, listParameter)
        Try
            If cn.m_Transaction Is Nothing Then
                WriteLog("Transaction is nothing")
                Return Nothing
            End If
            Dim com As New SqlCommand(strSQL, cn.cnn)
            com.CommandType = CommandType.Text
            com.CommandTimeout = iCommandTimeOut
            com.Transaction = cn.m_Transaction
            If Not IsNothing(listParameter) Then
                For Each par As SqlParameter In listParameter
                    If par IsNot Nothing Then
                        If par.Value Is Nothing Then par.Value = ""
                        If IsDBNull(par.Value) Then par.Value = ""
                        com.Parameters.Add(par)
                    End If
                Next
            End If
            Dim tb As New DataTable
            Dim da As New SqlDataAdapter(com)
            da.Fill(tb)
            Return tb
        Catch ex As Exception
            cn.Rollback()
            WriteLog(strSQL & ";(" & ex.Message & ")")
            RaiseEvent _error(ex.Message)
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns Nothing both when the connection cannot be opened, without logging, and when the
    ''' query fails, logged and raised; callers below test for Nothing before reading rows.
    ''' </summary>
    Public Function getTableSQL(ByVal strSQL As String, ByVal ParamArray listParameter() As SqlParameter) As DataTable
        Dim cn As New SqlConnection(getConnectString())
        Try
            cn.Open()
        Catch ex As Exception
            Return Nothing
        End Try
        Try
            Dim com As New SqlCommand(strSQL, cn)
            If listParameter IsNot Nothing Then
                For Each par As SqlParameter In listParameter
                    If par IsNot Nothing Then
                        If par.Value Is Nothing Then par.Value = ""
                        If IsDBNull(par.Value) Then par.Value = ""
                        com.Parameters.Add(par)
                    End If
                Next
            End If
            com.CommandType = CommandType.Text
            com.CommandTimeout = iCommandTimeOut
            Dim da As New SqlDataAdapter(com)
            Dim tb As New DataTable
            da.Fill(tb)
            cn.Close()
            ClearPool(cn)
            Return tb
        Catch ex As Exception
            cn.Close()
            WriteLog(strSQL & ";(" & ex.Message & ")")
            RaiseEvent _error(ex.Message)
            Return Nothing
        End Try
    End Function

    Public Property msgError() As String
        Get
            Return msgerr
        End Get
        Set(ByVal value As String)
            msgerr = value
        End Set
    End Property

    ''' <summary>
    ''' Turning this off also stops the WriteLog calls made from error handlers, so failures are
    ''' then reported only through _error.
    ''' </summary>
    Public Property isWriteLog() As Boolean
        Get
            Return m_isWriteLog
        End Get
        Set(ByVal value As Boolean)
            m_isWriteLog = value
        End Set
    End Property

    ''' <summary>
    ''' Records sError as an event with i_TypeID 1 in PR_Events on its own connection, cutting text
    ''' over 4000 characters to its first 3990. If that insert fails it sets msgerr and raises
    ''' _error, so a failure logged while the database is unreachable raises _error twice, once here
    ''' and once from the caller.
    ''' </summary>
    Protected Function WriteLog(ByVal sError As String) As Boolean
        If Not m_isWriteLog Then Return True
        Dim cn As New SqlConnection(getConnectString())
        Try
            cn.Open()
            If sError.Length > 4000 Then sError = sError.Substring(0, 3990)
            Dim sSQL As String = "Insert into PR_Events(dt_DayMonth,i_TypeID,s_Desc)values(getdate(),1,@s_Desc)"
            Dim com As New SqlCommand(sSQL, cn)
            com.CommandType = CommandType.Text
            com.CommandTimeout = iCommandTimeOut
            com.Parameters.Add(New SqlParameter("@s_Desc", sError))
            com.ExecuteNonQuery()
            cn.Close()
        Catch ex As Exception
            If cn.State = ConnectionState.Open Then cn.Close()
            msgerr = ex.Message
            RaiseEvent _error(ex.Message)
            Return False
        End Try
        ClearPool(cn)
        Return True
    End Function

    ''' <summary>
    ''' A call with two String arguments binds to this overload, not to execSQL(strSQL, ParamArray),
    ''' so the first string is the connection string; it takes no parameters and keeps any error in
    ''' msgerr.
    ''' </summary>
    Public Function execSQL(ByVal sConn As String, ByVal strSQL As String) As Boolean
        Dim cn As New SqlConnection(sConn)
        Try
            cn.Open()
        Catch ex As Exception
            msgerr = ex.Message
            RaiseEvent _error(ex.Message)
            Return False
        End Try


        Dim com As New SqlCommand(strSQL, cn)
        com.CommandType = CommandType.Text
        com.CommandTimeout = iCommandTimeOut
        Try
            com.ExecuteNonQuery()
        Catch ex As Exception
            cn.Close()
            ClearPool(cn)
            msgerr = ex.Message
            WriteLog(strSQL & ";(" & msgerr & ")")
            RaiseEvent _error(ex.Message)
            Return False
        End Try
        cn.Close()
        ClearPool(cn)
        Return True
    End Function
    Private Sub ClearPool(ByVal cn As SqlConnection)
    End Sub
    ''' <summary>
    ''' Replaces only DBNull; a Nothing value comes back as is, and the result is an Object that
    ''' callers convert with CDbl, CInt or CBool.
    ''' </summary>
    Public Function IsNull(ByVal Exp As Object, ByVal ExpReplace As Object) As Object
        If IsDBNull(Exp) Then Return ExpReplace
        Return Exp
    End Function

#End Region

    ''' <summary>
    ''' Sets IsON on the PriceLevel row of tbSysEnableTrigger inside the caller's transaction; when
    ''' that table does not exist the call succeeds without doing anything, and a failed existence
    ''' check returns False.
    ''' </summary>
    Public Function OnOffTrigerPriceLevel(ByVal cn As M_Connection, ByVal IsON As Boolean) As Boolean
        Dim tb As DataTable = getTableSQL(cn, "Select TOP 1 name from sysobjects where xtype='U' and name='tbSysEnableTrigger'")
        If tb Is Nothing Then Return False
        If tb.Rows.Count > 0 Then
            Return execSQL(cn, "Update tbSysEnableTrigger set IsON=@IsON where xtype='PriceLevel'", New SqlParameter("@IsON", IsON))
        End If
        Return True
    End Function

    ''' <summary>
    ''' Logs a price-level change for one product into PR_Events by comparing the detail row
    ''' currently stored with m, so it has to run before that row is updated; afterwards it would
    ''' find no difference and write nothing.
    ''' </summary>
    Public Function WriteHisChangePrice(ByVal cn As M_Connection, ByVal soure As String, ByVal UID As String, ByVal m As MPR_PriceLevel_Detail) As Boolean
        Dim sSQL As String = "Select TOP 1 pr.m_CustomPrice,pr.f_Discount,pr.f_Discount2 from PR_PriceLevel_Detail pr"
        sSQL &= " where pr.s_PriceLevel_ID=@s_PriceLevel_ID AND pr.s_Product_ID=@s_Product_ID"
        ' The three SELECTs run as one batch, so getDatasetSQL returns three tables: the current
        ' detail, the price level name, and the product code and name.
        sSQL &= " Select ls.s_Name from Ls_PriceLevel ls where ls.s_ID=@s_PriceLevel_ID"
        sSQL &= " Select ls.s_Name,ls.s_Product_ID from Ls_Products ls where ls.s_ID=@s_Product_ID"
        Dim ds As DataSet = getDatasetSQL(cn, sSQL, New SqlParameter("@s_Product_ID", m.s_Product_ID), New SqlParameter("@s_PriceLevel_ID", m.s_PriceLevel_ID))
        If ds Is Nothing Then Return False
        Dim tb As DataTable = ds.Tables(0)
        If tb Is Nothing Then Return False
        Dim isExist As Boolean = False
        Dim oldPrice As Double = 0
        Dim oldDiscount As Double = 0
        Dim oldDiscount2 As Double = 0
        Dim sPriceLevel As String = ""
        Dim sProduct As String = ""
        If ds.Tables(1).Rows.Count > 0 Then sPriceLevel = ds.Tables(1).Rows(0)("s_Name").ToString
        If ds.Tables(2).Rows.Count > 0 Then sProduct = ds.Tables(2).Rows(0)("s_Product_ID").ToString & " | " & ds.Tables(2).Rows(0)("s_Name").ToString
        ' With no stored detail row the entry is new and is logged with all three values instead
        ' of a difference.
        If tb.Rows.Count > 0 Then
            isExist = True
            oldPrice = CDbl(IsNull(tb.Rows(0)("m_CustomPrice"), 0))
            oldDiscount = CDbl(IsNull(tb.Rows(0)("f_Discount"), 0))
            oldDiscount2 = CDbl(IsNull(tb.Rows(0)("f_Discount2"), 0))
        End If
        Dim sDesc As String = ""
        Dim sNote As String = My.Computer.Name & "-" & Environment.UserName
        Dim sFormat As String = "#,##0.######"
        If isExist Then
            ' Each changed value adds old -> new, e.g. price 100 to 120 gives "100 -> 120"; the
            ' first change carries the longer label and later ones are joined with "; ".
            If oldPrice <> m.m_CustomPrice Then sDesc = "thay đối giá bán: " & Format(oldPrice, sFormat) & " -> " & Format(m.m_CustomPrice, sFormat)
            If oldDiscount <> m.f_Discount Then
                If sDesc = "" Then
                    sDesc = "thay đối ck1: " & Format(oldDiscount, sFormat) & " -> " & Format(m.f_Discount, sFormat)
                Else
                    sDesc = sDesc & "; ck1: " & Format(oldDiscount, sFormat) & " -> " & Format(m.f_Discount, sFormat)
                End If
            End If
            If oldDiscount2 <> m.f_Discount2 Then
                If sDesc = "" Then
                    sDesc = "thay đối ck2: " & Format(oldDiscount2, sFormat) & " -> " & Format(m.f_Discount2, sFormat)
                Else
                    sDesc = sDesc & "; ck2: " & Format(oldDiscount2, sFormat) & " -> " & Format(m.f_Discount2, sFormat)
                End If
            End If
            ' Nothing changed, so no event row is written and the call still succeeds.
            If sDesc = "" Then Return True
            sDesc = "Cập nhật mức giá [" & sPriceLevel & "] của mặt hàng [" & sProduct & "] " & sDesc
        Else
            sDesc = "Cập nhật mức giá [" & sPriceLevel & "] của mặt hàng [" & sProduct & "] giá bán: " & Format(m.m_CustomPrice, sFormat) & ", ck1: " & Format(m.f_Discount, sFormat) & ", ck2: " & Format(m.f_Discount2, sFormat)
        End If
        sDesc = sDesc & vbCrLf & soure
        ' Unlike WriteLog, this insert runs inside the caller's transaction and stores the user
        ' and the machine-user note, so it belongs to that transaction.
        sSQL = "INSERT INTO [PR_Events]([s_ID],[s_UID],[i_TypeID],[s_Desc],[dt_DayMonth],[s_Note])"
        sSQL &= " values(NewID(),@UID,1,@s_Desc,getdate(),@Note)"
        If Not execSQL(cn, sSQL, New SqlParameter("@s_Desc", sDesc), New SqlParameter("@Note", sNote), New SqlParameter("@UID", UID)) Then Return False
        Return True
    End Function

    ''' <summary>
    ''' Makes sure a Pr_Product_Store row exists for a product in a store and returns its ID through
    ''' s_ID. An existing row's ID overwrites whatever s_ID held; otherwise a passed-in s_ID is
    ''' used, or a new GUID when empty. The new row starts with zero quantities and limits, the
    ''' product's s_Unit, and m_UnitPurchase as PriceOriginUnit. If no Ls_Products row matches, the
    ''' INSERT ... SELECT adds nothing but the call still returns True.
    ''' </summary>
    Public Function ADDProductStore(ByVal cn As M_Connection, ByVal Product_ID As String, ByVal Store_ID As String, Optional ByRef s_ID As String = "") As Boolean
        Dim sSQL As String = "Select TOP 1 s_ID from Pr_Product_Store where s_Product_ID=@Product_ID AND s_Store_ID=@Store_ID"
        Dim tb As DataTable = getTableSQL(cn, sSQL, New SqlParameter("@Product_ID", Product_ID), New SqlParameter("@Store_ID", Store_ID))
        If tb Is Nothing Then Return False
        If tb.Rows.Count > 0 Then
            s_ID = tb.Rows(0)("s_ID").ToString
            Return True
        End If
        If s_ID = "" Then s_ID = Guid.NewGuid().ToString
        sSQL = "Insert into [Pr_Product_Store]([s_ID], "
        sSQL &= " [s_Product_ID], [s_Store_ID] "
        sSQL &= " ,[f_QuantityBegin], [m_PriceBegin], [f_CurInstock],[f_MinInstock], [f_MaxInstock], [b_isView], [s_Unit],QtyOriginUnit,PriceOriginUnit)"
        sSQL &= " Select @s_ID, "
        sSQL &= " s_ID, @Store_ID"
        sSQL &= " , 0, 0, 0, 0, 0,0 , s_Unit,0,m_UnitPurchase"
        sSQL &= " from Ls_Products where s_ID=@Product_ID"
        Return execSQL(cn, sSQL, New SqlParameter("@Product_ID", Product_ID), New SqlParameter("@Store_ID", Store_ID), New SqlParameter("@s_ID", s_ID))
    End Function

    ''' <summary>
    ''' Builds, as a parenthesized derived table for use after FROM, every import movement: opening
    ''' quantities per store with a NULL date and factor 1, purchase imports, other imports, import
    ''' returns and end-product imports. Each row carries date, product, net unit price, entered
    ''' quantity and conversion factor. An empty _mahanghoa covers every product, and a non-empty
    ''' Number_ID leaves that one return document out.
    ''' </summary>
    Public Function ViewThekhoImport(ByVal _mahanghoa As String, ByVal Number_ID As String) As String
        Dim sSQL As String = "("
        sSQL &= " Select cast(NULL as smalldatetime) as DayMonth"
        sSQL &= " ,ls.s_Product_ID as Product_ID"
        sSQL &= " ,ls.m_PriceBegin as Price"
        sSQL &= " ,ls.f_QuantityBegin as QImport"
        sSQL &= " ,cast(1 as float) as ExChange"
        sSQL &= " from Pr_Product_Store ls"
        sSQL &= " where ls.f_QuantityBegin<>0"
        If _mahanghoa <> "" Then sSQL = sSQL & " AND ls.s_Product_ID=N'" & _mahanghoa.Replace("'", "''") & "'"
        sSQL &= " Union All"
        sSQL &= " Select ls.dt_ImportDate as DayMonth"
        sSQL &= " ,dt.s_Product_ID as Product_ID"
        sSQL &= " ,(dt.m_Price-dt.m_Discount)*(1-dt.f_Discount/100)*(1-dt.f_Discount2/100)*(1-ls.f_Discount/100) as Price"
        sSQL &= " ,dt.f_Quantity as QImport"
        sSQL &= " ,dt.f_Convert as ExChange"
        sSQL &= " from PR_ImportDetail dt"
        sSQL &= " inner join Ls_imports ls on dt.s_Import_ID=ls.s_ID"
        If _mahanghoa <> "" Then sSQL = sSQL & " where dt.s_Product_ID=N'" & _mahanghoa.Replace("'", "''") & "'"
        sSQL &= " Union All"
        sSQL &= " Select ls.dt_ImportDate as DayMonth"
        sSQL &= " ,dt.s_Product_ID as Product_ID"
        sSQL &= " ,(dt.m_Price-dt.m_Discount)*(1-dt.f_Discount/100)*(1-ls.f_Discount/100) as Price"
        sSQL &= " , dt.f_Quantity as QImport"
        sSQL &= " , dt.f_Convert as ExChange"
        sSQL &= " from PR_ImportDetail_Other dt "
        sSQL &= " join Ls_Import_Other ls on dt.s_Import_ID=ls.s_ID"
        If _mahanghoa <> "" Then sSQL = sSQL & " where dt.s_Product_ID=N'" & _mahanghoa.Replace("'", "''") & "'"
        sSQL &= " Union All"
        sSQL &= " Select ls.dt_ImportDate as DayMonth"
        sSQL &= " ,dt.s_Product_ID as Product_ID"
        sSQL &= " ,dt.m_PriceOrder*dt.f_Convert as Price"
        sSQL &= " ,dt.f_Quantity as QImport"
        sSQL &= " ,dt.f_Convert as ExChange"
        sSQL &= " from PR_ImportDetailReturn dt "
        sSQL &= " join LS_ImportReturns ls on dt.s_Import_ID=ls.s_ID"
        ' 1=1 lets both optional filters below start with AND.
        sSQL &= " where 1=1"
        If Number_ID <> "" Then sSQL = sSQL & " AND ls.s_ID<>N'" & Number_ID.Replace("'", "''") & "'"
        If _mahanghoa <> "" Then sSQL = sSQL & " AND dt.s_Product_ID=N'" & _mahanghoa.Replace("'", "''") & "'"
        sSQL &= " Union All"
        sSQL &= " Select ls.dt_DayMonth as DayMonth"
        sSQL &= " ,dt.s_Product_ID as Product_ID"
        sSQL &= " ,dt.m_Price as Price"
        sSQL &= " , dt.f_Quantity as QImport"
        sSQL &= " , dt.f_Exchange as ExChange"
        sSQL &= " from PR_ImportDetail_EndProduct dt "
        sSQL &= " JOIN Ls_Import_EndProduct ls on dt.s_Number_ID=ls.s_ID"
        If _mahanghoa <> "" Then sSQL = sSQL & " where dt.s_Product_ID=N'" & _mahanghoa.Replace("'", "''") & "'"
        sSQL &= " )"
        Return sSQL
    End Function

    ''' <summary>
    ''' Recomputes GiavonBQGQ as a quantity-weighted average price for one product, or all when
    ''' _mahanghoa is empty, from ViewThekhoImport rows before the end of dayMonth. The column is
    ''' zeroed first, so products without qualifying rows end at 0. When a Ls_CloseBook entry exists
    ''' before the cutoff, its PR_CloseBook quantity and total are the start and only later rows are
    ''' added; otherwise the whole history, opening quantities included, is averaged.
    ''' </summary>
    Public Function TinhGiavonTrungBinh(ByVal sCPUID As String, ByVal dayMonth As DateTime, ByVal _mahanghoa As String, ByVal Number_ID As String) As Boolean
        ' Moving to the next day and dropping the time makes the cutoff the midnight after
        ' dayMonth, so the < comparisons below include all of that day.
        dayMonth = CDate(Format(dayMonth.AddDays(1), "yyyy-MM-dd"))
        Dim sCol As String = "GiavonBQGQ"
        Dim sSQL As String = "Update Ls_Products set " & sCol & "=0 where 1=1"
        If _mahanghoa <> "" Then sSQL = sSQL & " AND s_ID=N'" & _mahanghoa.Replace("'", "''") & "'"
        If Not execSQL(sSQL) Then Return False
        ' A 1900 year marks that no close-book entry was found; the year test below picks the
        ' branch.
        Dim dChotso As DateTime = CDate("1900-1-1")
        Dim tb As DataTable = getTableSQL("Select TOP 1 ID, dtDate as dMax from Ls_CloseBook where dtDate<'" & Format(dayMonth, "yyyy-MM-dd") & "' Order by dtDate desc")
        Dim IDChotso As Integer = 0
        If tb IsNot Nothing AndAlso tb.Rows.Count > 0 Then
            dChotso = CDate(tb.Rows(0)("dMax"))
            IDChotso = CInt(tb.Rows(0)("ID"))
        End If
        Dim sView As String = ViewThekhoImport(_mahanghoa, Number_ID)
        If dChotso.Year = 1900 Then
            ' Total value over base-unit quantity: 10 cartons at 120 with factor 12 plus 24 pieces
            ' at 9 with factor 1 give (1200 + 216) / (120 + 24) = 9.83 per base unit. Only
            ' products whose summed entered quantity is above 0 are updated.
            sSQL = "Update Ls_Products set " & sCol & "=kq.T/kq.Q"
            sSQL &= " From "
            sSQL &= "(Select dt.Product_ID,sum(dt.QImport*dt.Price) as T,sum(dt.QImport*dt.ExChange) as Q "
            sSQL = sSQL & " from " & sView & " as dt"
            sSQL &= " where (dt.dayMonth is null OR dt.dayMonth<@dfromDate)"
            sSQL &= " group by dt.Product_ID"
            sSQL &= " having sum(dt.QImport)>0"
            sSQL &= " ) as kq where Ls_Products.s_ID=kq.Product_ID"
            If Not execSQL(sSQL, New SqlParameter("@dfromDate", dayMonth), New SqlParameter("@ID", sCPUID)) Then Return False
        Else
            ' Opening rows have a NULL date and fail the > comparison, so here the close-book
            ' quantity and total take their place; products whose combined quantity is not
            ' positive keep 0.
            sSQL = "Update Ls_Products set " & sCol & "=kq.T/kq.Q"
            sSQL &= " From "
            sSQL &= "("
            sSQL &= " Select ls.s_ID as ID"
            sSQL &= ",Q=isnull(kq1.Qty,0)+isnull(kq2.Qty,0)"
            sSQL &= ",T=isnull(kq1.Total,0)+isnull(kq2.Total,0)"
            sSQL &= " From Ls_Products ls"
            sSQL &= " Left JOIN "
            sSQL &= " (  Select dt.Product_ID,sum(dt.QImport*dt.Price) as Total,sum(dt.QImport*dt.ExChange) as Qty "
            sSQL = sSQL & "    from " & sView & " as dt"
            sSQL &= "    where dt.dayMonth>@ngaychotso AND dt.dayMonth<@dfromDate"
            sSQL &= "    group by dt.Product_ID"
            sSQL &= " ) as kq1 ON ls.s_ID=kq1.Product_ID"
            sSQL = sSQL & " Left JOIN PR_CloseBook kq2 ON ls.s_ID=kq2.Product_ID AND kq2.Master_ID=" & IDChotso.ToString
            sSQL &= ") as kq"
            sSQL &= " Where Ls_Products.s_ID=kq.ID AND kq.Q>0"
            If Not execSQL(sSQL, New SqlParameter("@ngaychotso", dChotso), New SqlParameter("@dfromDate", dayMonth), New SqlParameter("@ID", sCPUID)) Then Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Returns a half-open filter " AND col&gt;=from AND col&lt;to" on the server clock: 1 today, 2
    ''' yesterday, 3 this week, 4 last week, 5 this month, 6 last month, 7 fromDate to toDate
    ''' inclusive. Any other cseTime returns an empty string, meaning no filter. Dates are written
    ''' as yyyy-MM-dd literals and ColDate goes in as is.
    ''' </summary>
    Public Function getQueryDate(ByVal cseTime As Integer, ByVal fromDate As DateTime, ByVal toDate As DateTime, ByVal ColDate As String) As String
        Dim sResult As String = ""
        Dim sFormat As String = "yyyy-MM-dd"
        Dim dNow As DateTime = getDateSrv()
        Dim sFrom As String = ""
        Dim sTo As String = ""
        Select Case cseTime
            Case 1
                sFrom = Format(dNow, sFormat)
                sTo = Format(dNow.AddDays(1), sFormat)
            Case 2
                sFrom = Format(dNow.AddDays(-1), sFormat)
                sTo = Format(dNow, sFormat)
            Case 3
                ' Weeks run Sunday to Saturday because DayOfWeek counts Sunday as 0; on a
                ' Wednesday (3) the range starts 3 days back and ends before the Sunday 4 days
                ' ahead.
                Dim iDay As Integer = dNow.DayOfWeek
                sFrom = Format(dNow.AddDays(0 - iDay), sFormat)
                sTo = Format(dNow.AddDays(7 - iDay), sFormat)
            Case 4
                dNow = dNow.AddDays(-7)
                Dim iDayLast As Integer = dNow.DayOfWeek
                sFrom = Format(dNow.AddDays(0 - iDayLast), sFormat)
                sTo = Format(dNow.AddDays(7 - iDayLast), sFormat)
            Case 5
                ' AddDays(1 - Day) moves to the first of the month; on day 17 it steps back 16
                ' days.
                dNow = dNow.AddDays(1 - dNow.Day)
                sFrom = Format(dNow, sFormat)
                sTo = Format(dNow.AddMonths(1), sFormat)
            Case 6
                Dim dFirst As DateTime = dNow.AddDays(1 - dNow.Day)
                dNow = dFirst.AddMonths(-1)
                sFrom = Format(dNow, sFormat)
                sTo = Format(dNow.AddMonths(1), sFormat)
            Case 7
                sFrom = Format(fromDate, sFormat)
                ' Adding a day to toDate puts the whole end day inside the < bound.
                sTo = Format(toDate.AddDays(1), sFormat)
        End Select
        If sFrom <> "" AndAlso sTo <> "" Then
            sResult = " AND " & ColDate & ">='" & sFrom & "' AND " & ColDate & "<'" & sTo & "'"
        End If
        Return sResult
    End Function

    ''' <summary>
    ''' Same half-open range as case 7 above, but without the leading " AND ", so it can be the
    ''' first condition.
    ''' </summary>
    Public Function getQueryDate(ByVal fromDate As DateTime, ByVal toDate As DateTime, ByVal ColDate As String) As String
        Dim sResult As String = ""
        Dim sFormat As String = "yyyy-MM-dd"
        Dim sFrom As String = Format(fromDate, sFormat)
        Dim sTo As String = Format(toDate.AddDays(1), sFormat)
        sResult = ColDate & ">='" & sFrom & "' AND " & ColDate & "<'" & sTo & "'"
        Return sResult
    End Function

    ''' <summary>
    ''' Shows the warning for one product and store with the given quantity; codes and names stay
    ''' blank when their lookups return nothing.
    ''' </summary>
    Public Sub ShowMsgHangton(ByVal Store_ID As String, ByVal Product_ID As String, ByVal Qty As Double)
        Dim sStore As String = ""
        Dim sProduct As String = ""
        Dim sUnit As String = ""
        Dim tb As DataTable = getTableSQL("Select s_Name,s_Store_ID From Ls_Stores where s_ID=@Store_ID", New SqlParameter("@Store_ID", Store_ID))
        If tb IsNot Nothing AndAlso tb.Rows.Count > 0 Then sStore = tb.Rows(0)("s_Store_ID").ToString & ": " & tb.Rows(0)("s_Name").ToString
        tb = getTableSQL("Select s_Name,s_Unit,s_Product_ID From Ls_Products where s_ID=@Product_ID", New SqlParameter("@Product_ID", Product_ID))
        If tb IsNot Nothing AndAlso tb.Rows.Count > 0 Then
            sProduct = tb.Rows(0)("s_Product_ID").ToString & ": " & tb.Rows(0)("s_Name").ToString
            sUnit = tb.Rows(0)("s_Unit").ToString
        End If
        Dim sMsg As String = "Mặt hàng [" & sProduct & "] sau khi thực hiện thao tác số lượng tồn trên kho hàng [" & sStore & "] là " & Format(Qty, "#,##0.####") & "(" & sUnit & ")"
        sMsg &= vbCrLf & "Thao tác thực hiện không thành công!"
        MsgBox(sMsg, MsgBoxStyle.Exclamation, "Thông báo")
    End Sub

    Public Function Hangtonhientai(ByVal Product_ID As String, ByVal Store_ID As String) As Double
        Dim sSQL As String = "Select isnull(Sum(f_CurInstock),0) as Qty from PR_Product_Store where s_Product_ID=@Product_ID AND s_Store_ID=@Store_ID"
        Dim tb As DataTable = getTableSQL(sSQL, New SqlParameter("@Store_ID", Store_ID), New SqlParameter("@Product_ID", Product_ID))
        ' The SUM always returns one row; formatting to four decimals and converting back rounds
        ' it, e.g. 12.345678 to 12.3457. A failed query returns 0.
        If tb IsNot Nothing Then Return CDbl(Format(tb.Rows(0)("Qty"), "#,##0.####"))
        Return 0
    End Function

    ''' <summary>
    ''' Reads stock through the caller's transaction, so uncommitted changes made there are counted.
    ''' Service products pass at once. A total below -0.0001, a tolerance for rounding, rolls the
    ''' transaction back and shows the warning, so the caller must not go on with that transaction
    ''' after False.
    ''' </summary>
    Public Function Kiemtratonkho(ByVal cn As M_Connection, ByVal Product_ID As String, ByVal Store_ID As String) As Boolean
        Try
            Dim tbService As DataTable = getTableSQL(cn, "Select b_IsService from ls_Products where s_ID=@Product_ID", New SqlParameter("@Product_ID", Product_ID))
            If tbService Is Nothing Then Return False
            If tbService.Rows.Count > 0 Then
                Dim isService As Boolean = CBool(IsNull(tbService.Rows(0)("b_IsService"), False))
                If isService Then Return True
            End If
            Dim sSQL As String = "Select isnull(Sum(f_CurInstock),0) as Qty from PR_Product_Store where s_Product_ID=@Product_ID AND s_Store_ID=@Store_ID"
            Dim tb As DataTable = getTableSQL(cn, sSQL, New SqlParameter("@Store_ID", Store_ID), New SqlParameter("@Product_ID", Product_ID))
            If tb Is Nothing Then Return False
            Dim Qty As Double = CDbl(Format(tb.Rows(0)("Qty"), "#,##0.####"))
            If Qty < -0.0001 Then
                cn.Rollback()
                ShowMsgHangton(Store_ID, Product_ID, Qty)
                Return False
            End If
            Return True
        Catch ex As Exception
            cn.Rollback()
            MsgBox(ex.Message, MsgBoxStyle.OkOnly)
        End Try
        Return False
    End Function

    ''' <summary>
    ''' True when tblConfig's b_CheckInstock is set; otherwise, for users other than admin, the
    ''' result is the negation of R in the user's row for FuncID 92 with a valid Ls_Fun, where a
    ''' NULL R counts as False and so gives True. Admin, or a user with no such row, gets False when
    ''' the flag is off.
    ''' </summary>
    Public Function KiemtraXuatAm(ByVal UID As String) As Boolean
        Dim tb As DataTable = getTableSQL("Select b_CheckInstock from tblConfig")
        Dim bResult As Boolean = False
        If tb IsNot Nothing AndAlso tb.Rows.Count > 0 Then bResult = CBool(IsNull(tb.Rows(0)("b_CheckInstock"), False))
        If UID.Trim.ToLower <> "admin" AndAlso Not bResult Then
            Dim sSQL As String = "Select TOP 1 f.R from PR_FunRight f JOIN Ls_Fun fn ON f.FuncID=fn.i_ID where fn.b_Valid=1 AND f.FuncID=92 AND f.UID=@UID"
            Dim tbRight As DataTable = getTableSQL(sSQL, New SqlParameter("@UID", UID))
            If tbRight IsNot Nothing AndAlso tbRight.Rows.Count > 0 Then bResult = CBool(Not IsNull(tbRight.Rows(0)("R"), False))
        End If
        Return bResult
    End Function

    ''' <summary>
    ''' Derived table of money rows per currency and bank: currency openings with i_PaymentDebt -2
    ''' and bank openings with -1, both under a fixed early date, then income payments in column
    ''' [331] and outgoing payments in [131], each with its exchange rate.
    ''' </summary>
    Public Function ViewQuytien() As String
        Dim sSQL As String = "(select i_Currency=c.i_ID,cast('1900-1-1' as smalldatetime) as Daymonth ,cast(0 as money) as [131]"
        sSQL &= " ,isnull(c.m_Begin,0) as [331],'' as s_Bank_ID, cast(-2 as int) as i_PaymentDebt,c.m_Exchange"
        sSQL &= " from Ls_Currency c"
        sSQL &= " union all "
        sSQL &= " select b.i_Currency,cast('1900-1-1' as smalldatetime) as Daymonth, cast(0 as money) as [131]"
        sSQL &= " ,b.m_Begin as [331] ,b.s_ID as s_Bank_ID, cast(-1 as int) as i_PaymentDebt,c.m_Exchange"
        sSQL &= " from ls_Banks b Left join Ls_Currency c ON b.i_Currency=c.i_ID"
        sSQL &= " union all"
        sSQL &= " select pr.i_Currency,i.dt_DayMonth as Daymonth , cast(0 as money) as [131]"
        sSQL &= " , isnull(pr.m_Total,0) as [331],i.s_Bank_ID,i.i_PaymentDebt,pr.m_Exchange"
        sSQL &= " from ls_Income i left join PR_IncomePaymentType pr on i.s_ID=pr.s_Income_ID "
        sSQL &= " union all"
        sSQL &= " select pr.i_Currency,i.dt_DayMonth as Daymonth , isnull(pr.m_Total,0) as [131]"
        sSQL &= " , cast(0 as money) as [331],i.s_Bank_ID,i.i_PaymentDebt,pr.m_Exchange"
        sSQL &= " from ls_Outcome i left join PR_OutcomePaymentType pr on i.s_ID=pr.s_Outcome_ID "
        sSQL &= ")"
        Return sSQL
    End Function

    ''' <summary>
    ''' SQL expression giving the number before the first '-' of sCol: "15-ABC" gives 15, "AB-1"
    ''' gives 0 because the prefix is not numeric, and text without '-' gives 0.
    ''' </summary>
    Public Function GetSophieu(ByVal sCol As String) As String
        Dim sResult As String = "case when " & sCol & "<>'' AND charindex('-'," & sCol & ")>0 then case when isnumeric(left(" & sCol & ",charindex('-'," & sCol & ")-1))=1 then  cast(left(" & sCol & ",charindex('-'," & sCol & ")-1) as float) else 0 end else 0 end"
        Return sResult
    End Function

    ''' <summary>
    ''' Balance of one ls_Banks account: its m_Begin plus ls_Income totals minus ls_Outcome totals,
    ''' leaving out document s_ID when given. The aggregate always returns one row, a NULL sum
    ''' becomes 0, and a failed query also gives 0.
    ''' </summary>
    Public Function getMoneyBank(ByVal s_ID As String, ByVal s_Bank_ID As String) As Double
        Dim dResult As Double = 0
        Dim sSQL As String = "Select TT=SUM(Income-Outcome)"
        sSQL &= " From"
        sSQL &= " ("
        sSQL &= " select Income=m_Begin,Outcome=CAST(0 as money)"
        sSQL &= " from ls_Banks where s_ID=@s_Bank_ID"
        sSQL &= " union all"
        sSQL &= " select Income=m_Total,Outcome=CAST(0 as money)"
        sSQL &= " from ls_Income where s_Bank_ID=@s_Bank_ID"
        If s_ID <> "" Then sSQL &= " AND s_ID<>@s_ID"
        sSQL &= " union all"
        sSQL &= " select Income=CAST(0 as money),Outcome=m_Total"
        sSQL &= " from ls_Outcome where s_Bank_ID=@s_Bank_ID"
        If s_ID <> "" Then sSQL &= " AND s_ID<>@s_ID"
        sSQL &= " ) as kq"
        Dim tb As DataTable = getTableSQL(sSQL, New SqlParameter("@s_Bank_ID", s_Bank_ID), New SqlParameter("@s_ID", s_ID))
        If tb IsNot Nothing Then dResult = CDbl(IsNull(tb.Rows(0)("TT"), 0))
        Return dResult
    End Function

    ''' <summary>
    ''' Builds an IN list such as (N'G1',N'G2') of the object groups the user has an R=1 right on;
    ''' with none, or on a failed query, it returns ('-1') so an IN clause still parses.
    ''' </summary>
    Public Function DanhsachPhanquyenNhomKH(ByVal UID As String) As String
        Dim sSQL As String = "Select Distinct ls.s_ID from LS_ObjectGroups ls JOIN PR_FunRight_EXT f ON ls.s_ID=f.FuncID where f.R=1 AND f.UID=@UID"
        Dim tb As DataTable = getTableSQL(sSQL, New SqlParameter("@UID", UID))
        If tb Is Nothing OrElse tb.Rows.Count = 0 Then Return "('-1')"
        Dim sResult As String = ""
        For Each r As DataRow In tb.Rows
            If sResult = "" Then
                sResult = "(N'" & r("s_ID").ToString.Replace("'", "''") & "'"
            Else
                sResult = sResult & ",N'" & r("s_ID").ToString.Replace("'", "''") & "'"
            End If
        Next
        If sResult <> "" Then
            sResult &= ")"
        Else
            sResult = "('-1')"
        End If
        Return sResult
    End Function

    ''' <summary>
    ''' Same IN-list form for the LS_ProductGroups rows of one branch ID, ('-1') when there are
    ''' none.
    ''' </summary>
    Public Function DanhsachNhomhang(ByVal BranchID As String) As String
        Dim sSQL As String = "Select s_ID from LS_ProductGroups where s_BranchID=@BranchID"
        Dim tb As DataTable = getTableSQL(sSQL, New SqlParameter("@BranchID", BranchID))
        If tb Is Nothing OrElse tb.Rows.Count = 0 Then Return "('-1')"
        Dim sResult As String = ""
        For Each r As DataRow In tb.Rows
            If sResult = "" Then
                sResult = "(N'" & r("s_ID").ToString.Replace("'", "''") & "'"
            Else
                sResult = sResult & ",N'" & r("s_ID").ToString.Replace("'", "''") & "'"
            End If
        Next
        If sResult <> "" Then
            sResult &= ")"
        Else
            sResult = "('-1')"
        End If
        Return sResult
    End Function

    ''' <summary>
    ''' The user's own employee ID is placed first, also when the user has no rights rows, and is
    ''' not repeated from the rights list.
    ''' </summary>
    Public Function DanhsachPhanquyenNhanvien(ByVal UID As String) As String
        Dim sSQL As String = "Select Distinct ls.s_ID from ls_Employees ls JOIN PR_FunRight_EXT f ON ls.s_ID=f.FuncID where f.R=1 AND f.UID=@UID"
        Dim tb As DataTable = getTableSQL(sSQL, New SqlParameter("@UID", UID))
        ' A failed rights query returns ('-1') at once, before the user's own employee is looked
        ' up.
        If tb Is Nothing Then Return "('-1')"
        Dim sResult As String = ""
        Dim tbUser As DataTable = getTableSQL("Select s_Employee_ID from LS_USER where s_UID=@UID", New SqlParameter("@UID", UID))
        Dim sEmployee As String = ""
        If tbUser IsNot Nothing AndAlso tbUser.Rows.Count > 0 Then
            sEmployee = tbUser.Rows(0)("s_Employee_ID").ToString
            If sEmployee <> "" Then sResult = "(N'" & sEmployee.Replace("'", "''") & "'"
        End If
        For Each r As DataRow In tb.Rows
            If r("s_ID").ToString <> sEmployee Then
                If sResult = "" Then
                    sResult = "(N'" & r("s_ID").ToString.Replace("'", "''") & "'"
                Else
                    sResult = sResult & ",N'" & r("s_ID").ToString.Replace("'", "''") & "'"
                End If
            End If
        Next
        If sResult <> "" Then
            sResult &= ")"
        Else
            sResult = "('-1')"
        End If
        Return sResult
    End Function

    ''' <summary>
    ''' IN list of the stores the user has an R=1 right on; with IsMultichinhanh set,
    ''' PhanQuyenChinhanh's fragment narrows it through the alias st.
    ''' </summary>
    Public Function DanhSachKhoPhanQuyen(ByVal m_UIDLogin As String) As String
        Dim sResult As String = ""
        Dim sSQL As String = "Select Distinct f.FuncID"
        sSQL &= " from PR_FunRight_EXT f"
        sSQL &= " JOIN Ls_Stores st ON f.FuncID=st.s_ID"
        sSQL &= " where f.[R]=1 AND f.UID=@m_UIDLogin"
        If m_Multichinhanh Then sSQL &= PhanQuyenChinhanh(m_UIDLogin, "st")
        Dim tb As DataTable = getTableSQL(sSQL, New SqlParameter("@m_UIDLogin", m_UIDLogin))
        If tb IsNot Nothing Then
            For Each r As DataRow In tb.Rows
                If sResult = "" Then
                    sResult = "N'" & r("FuncID").ToString.Replace("'", "''") & "'"
                Else
                    sResult = sResult & ",N'" & r("FuncID").ToString.Replace("'", "''") & "'"
                End If
            Next
        End If
        If sResult = "" Then
            sResult = "('-1')"
        Else
            sResult = "(" & sResult & ")"
        End If
        Return sResult
    End Function

    ''' <summary>
    ''' True only when no store lacks an R=1 right for the user, which includes having no stores at
    ''' all; a failed query gives False.
    ''' </summary>
    Public Function PhanquyenFullKho(ByVal UID As String) As Boolean
        Dim sSQL As String = "Select TOP 1 st.s_ID from LS_Stores st"
        sSQL &= " where not exists(Select 1 from PR_FunRight_EXT f where f.R=1 AND f.FuncID=st.s_ID AND f.UID=@UID)"
        Dim tb As DataTable = getTableSQL(sSQL, New SqlParameter("@UID", UID))
        If tb IsNot Nothing Then
            If tb.Rows.Count = 0 Then Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Moves an Ls_The row to the Ls_Loaithe type matched by its Diem, per tblConfig.UpgradeType: 0
    ''' does nothing, 1 sets the type with the highest Ex at or below Diem even when that is a lower
    ''' type, and 2 changes only when that Ex is above the current type's. A missing row or no
    ''' matching type ends successfully without an update.
    ''' </summary>
    Public Function UpgradeCard(ByVal ID As String, ByVal cn As M_Connection) As Boolean
        Dim iUpgradeType As Integer = 0
        Dim tb As DataTable = getTableSQL(cn, "Select UpgradeType from tblConfig")
        If tb Is Nothing Then Return False
        If tb.Rows.Count > 0 Then iUpgradeType = CInt(IsNull(tb.Rows(0)("UpgradeType"), 0))
        If iUpgradeType = 0 Then Return True
        Dim sSQL As String = "Select t.Type_ID,t.Diem,l.Ex from Ls_The t JOIN Ls_Loaithe l ON t.Type_ID=l.ID where t.ID=@ID"
        tb = getTableSQL(cn, sSQL, New SqlParameter("@ID", ID))
        If tb Is Nothing Then Return False
        If tb.Rows.Count = 0 Then Return True
        Dim TypeOld As Integer = CInt(IsNull(tb.Rows(0)("Type_ID"), 0))
        Dim Diem As Double = CDbl(IsNull(tb.Rows(0)("Diem"), 0))
        Dim ExOld As Double = CDbl(IsNull(tb.Rows(0)("Ex"), 0))
        tb = getTableSQL(cn, "Select * from Ls_Loaithe Order by Ex asc")
        If tb Is Nothing Then Return False
        If tb.Rows.Count = 0 Then Return True
        ' Diem goes into the filter with two decimals; with Ex values 0, 100 and 500 and Diem 320,
        ' rows 0 and 100 match and the last, 100, is taken. ExNew is rounded to an Integer before
        ' the comparison with ExOld.
        Dim rows() As DataRow = tb.Select("Ex<=" & Format(Diem, "0.00"), "Ex asc")
        If rows.Length = 0 Then Return True
        Dim ExNew As Integer = CInt(rows(rows.Length - 1)("Ex"))
        Dim TypeNew As Integer = CInt(rows(rows.Length - 1)("ID"))
        Select Case iUpgradeType
            Case 1
                If TypeOld <> TypeNew Then
                    sSQL = "Update Ls_The set Type_ID=@TypeNew where ID=@ID"
                    Return execSQL(cn, sSQL, New SqlParameter("@TypeNew", TypeNew), New SqlParameter("@ID", ID))
                End If
            Case 2
                If ExNew > ExOld Then
                    If TypeOld <> TypeNew Then
                        sSQL = "Update Ls_The set Type_ID=@TypeNew where ID=@ID"
                        Return execSQL(cn, sSQL, New SqlParameter("@TypeNew", TypeNew), New SqlParameter("@ID", ID))
                    End If
                End If
        End Select
        Return True
    End Function

    ''' <summary>
    ''' Documents of one object with a positive TotalNew, oldest first, with undated ones sorted
    ''' before all others.
    ''' </summary>
    Public Function getListPhaiThu(ByVal cn As M_Connection, ByVal ObjectID As String) As DataTable
        Dim sSQL As String = "Select NumberID,TotalNew,dayMonth from V_NumberIncomeNew Where TotalNew >0 and Object_ID=@ObjectID Order by isnull(dayMonth,'1900-1-1') asc"
        Return getTableSQL(cn, sSQL, New SqlParameter("@ObjectID", ObjectID))
    End Function

    ''' <summary>
    ''' Builds a SELECT column list from tblConfigColumnShow for one task and object; rows (s_Name,
    ''' Title) and (s_Code, blank) with alias p give "Title=p.s_Name,p.s_Code". Joining syscolumns
    ''' keeps only columns that exist in ObjName, and an empty aliasObj uses ObjName itself. Without
    ''' the config table or matching rows the result is empty.
    ''' </summary>
    Public Function getlistColumnShow(ByVal sTask As String, ByVal ObjName As String, ByVal aliasObj As String) As String
        Dim tbCheck As DataTable = getTableSQL("Select top 1 1 as c from sysobjects where xtype='U' and name='tblConfigColumnShow'")
        If tbCheck Is Nothing OrElse tbCheck.Rows.Count = 0 Then Return ""
        Dim sSQL As String = "Select distinct"
        sSQL &= " tb.ColName,tb.AliasName,tb.Ordinal"
        sSQL &= " from sysobjects s"
        sSQL &= " JOIN Syscolumns c ON s.id=c.id"
        sSQL &= " JOIN tblConfigColumnShow tb ON s.name=tb.ObjName and c.name=tb.ColName"
        sSQL &= " Where s.name=@ObjName AND tb.sTask=@sTask"
        sSQL &= " Order by tb.Ordinal"
        Dim tb As DataTable = getTableSQL(sSQL, New SqlParameter("@sTask", sTask), New SqlParameter("@ObjName", ObjName))
        Dim sResult As String = ""
        Dim sAlias As String = aliasObj
        If sAlias = "" Then sAlias = ObjName
        If tb IsNot Nothing Then
            For Each r As DataRow In tb.Rows
                Dim ColName As String = r("ColName").ToString
                Dim AliasName As String = r("AliasName").ToString.Trim
                If sResult = "" Then
                    If AliasName <> "" Then
                        sResult = AliasName & "=" & sAlias & "." & ColName
                    Else
                        sResult = sAlias & "." & ColName
                    End If
                Else
                    If AliasName <> "" Then
                        sResult = sResult & "," & AliasName & "=" & sAlias & "." & ColName
                    Else
                        sResult = sResult & "," & sAlias & "." & ColName
                    End If
                End If
            Next
        End If
        Return sResult
    End Function

    ''' <summary>
    ''' Number of stores, or 0 when the query fails.
    ''' </summary>
    Public Function DemTongkho() As Integer
        Dim tb As DataTable = getTableSQL("Select Count(*) as c from Ls_Stores")
        If tb IsNot Nothing Then Return CInt(IsNull(tb.Rows(0)("c"), 0))
        Return 0
    End Function

    ''' <summary>
    ''' Shrinks an image so its longer side is at most 600 pixels, keeping the aspect ratio:
    ''' 1200×800 becomes 600×400 and 800×800 becomes 600×600. Smaller images, Nothing and unreadable
    ''' data come back unchanged; resized ones always come back as PNG bytes, whatever the input
    ''' format.
    ''' </summary>
    Public Function ResizeImage(ByVal arr() As Byte) As Byte()
        Try
            If arr Is Nothing Then Return Nothing
            Dim ms As New MemoryStream(arr)
            Dim img As Image = Image.FromStream(ms)
            Dim w As Integer = img.Width
            Dim h As Integer = img.Height
            Dim isResize As Boolean = False
            Dim maxSize As Integer = 600
            If w > h Then
                If img.Width > maxSize Then
                    Dim ratioH As Double = h / w
                    w = maxSize
                    h = CInt(w * ratioH)
                    isResize = True
                End If
            Else
                If img.Height > maxSize Then
                    Dim ratioW As Double = w / h
                    h = maxSize
                    w = CInt(h * ratioW)
                    isResize = True
                End If
            End If
            If Not isResize Then
                img.Dispose()
                ms.Close()
                Return arr
            End If
            Dim bmp As New Bitmap(img, w, h)
            Dim msOut As New MemoryStream()
            bmp.Save(msOut, System.Drawing.Imaging.ImageFormat.Png)
            Dim result() As Byte = msOut.ToArray()
            bmp.Dispose()
            img.Dispose()
            ms.Close()
            msOut.Close()
            Return result
        Catch ex As Exception
            Return arr
        End Try
    End Function

    ''' <summary>
    ''' IN list of the Object_ID values stored in tmpObjSelected for this CPUID, ('-1') when there
    ''' are none or the query fails.
    ''' </summary>
    Public Function DanhSachChonKhachHang(ByVal CPUID As String) As String
        Dim sResult As String = ""
        Dim tb As DataTable = getTableSQL("Select Object_ID from tmpObjSelected where [ID]=@CPUID", New SqlParameter("@CPUID", CPUID))
        If tb IsNot Nothing Then
            For Each r As DataRow In tb.Rows
                If sResult = "" Then
                    sResult = "N'" & r("Object_ID").ToString.Replace("'", "''") & "'"
                Else
                    sResult = sResult & ",N'" & r("Object_ID").ToString.Replace("'", "''") & "'"
                End If
            Next
        End If
        If sResult = "" Then
            sResult = "('-1')"
        Else
            sResult = "(" & sResult & ")"
        End If
        Return sResult
    End Function

    ''' <summary>
    ''' IN list of the Emp_ID values stored in tmpEmployeeSelected for this CPUID, ('-1') when there
    ''' are none or the query fails.
    ''' </summary>
    Public Function DanhSachChonEmployee(ByVal CPUID As String) As String
        Dim sResult As String = ""
        Dim tb As DataTable = getTableSQL("Select Emp_ID from tmpEmployeeSelected where [ID]=@CPUID", New SqlParameter("@CPUID", CPUID))
        If tb IsNot Nothing Then
            For Each r As DataRow In tb.Rows
                If sResult = "" Then
                    sResult = "N'" & r("Emp_ID").ToString.Replace("'", "''") & "'"
                Else
                    sResult = sResult & ",N'" & r("Emp_ID").ToString.Replace("'", "''") & "'"
                End If
            Next
        End If
        If sResult = "" Then
            sResult = "('-1')"
        Else
            sResult = "(" & sResult & ")"
        End If
        Return sResult
    End Function

    ''' <summary>
    ''' Returns a fragment starting with " AND " that limits Machinhanh, optionally qualified with
    ''' aliasName. An empty UserID means m_UIDLogin, and admin gets no filter. A non-zero Machinhanh
    ''' on the user gives an equality test; otherwise the Ls_Chinhanh IDs the user holds a 'CN'+ID
    ''' right for form an IN list, and with none the fragment " AND 1=0" matches no row.
    ''' </summary>
    Public Function PhanQuyenChinhanh(ByVal UserID As String, Optional ByVal aliasName As String = "") As String
        Dim sUID As String = UserID
        If sUID = "" Then sUID = m_UIDLogin
        If sUID.Trim.ToLower = "admin" Then Return ""
        Dim sResult As String = ""
        Dim tb As DataTable = getTableSQL("Select Machinhanh from Ls_User where s_UID=@uid", New SqlParameter("@uid", sUID))
        If tb IsNot Nothing AndAlso tb.Rows.Count > 0 Then
            Dim Machinhanh As Integer = CInt(tb.Rows(0)("Machinhanh"))
            If Machinhanh <> 0 Then
                If aliasName <> "" Then
                    sResult = " AND " & aliasName & ".Machinhanh=" & Machinhanh.ToString
                Else
                    sResult = " AND Machinhanh=" & Machinhanh.ToString
                End If
            End If
        End If
        If sResult = "" Then
            Dim sSQL As String = "Select cn.ID from Ls_Chinhanh cn"
            If sUID.Trim.ToLower <> "admin" Then sSQL &= " Where exists(Select R from PR_FunRight_EXT f where f.R=1 AND f.UID=@UID AND f.FuncID='CN'+Cast(cn.ID as nvarchar(50)))"
            sSQL &= " order by cn.ID"
            tb = getTableSQL(sSQL, New SqlParameter("@UID", sUID))
            If tb IsNot Nothing AndAlso tb.Rows.Count > 0 Then
                Dim sList As String = ""
                For Each r As DataRow In tb.Rows
                    If sList = "" Then
                        sList = r("ID").ToString
                    Else
                        sList = sList & "," & r("ID").ToString
                    End If
                Next
                If aliasName <> "" Then
                    sResult = " AND " & aliasName & ".Machinhanh IN (" & sList & ")"
                Else
                    sResult = " AND Machinhanh IN (" & sList & ")"
                End If
            Else
                sResult = " AND 1=0"
            End If
        End If
        Return sResult
    End Function

    ''' <summary>
    ''' Adds three Double columns per Ls_PriceLevel row with b_Type 1, named by its s_ID: the price,
    ''' "f_" plus the ID and "f2_" plus the ID for the two discounts, captioned with the level name,
    ''' then copies PR_PriceLevel_Detail values into the product rows matched by s_ID. lstPrice,
    ''' when given, must be a ready IN list. Errors are dropped, so a repeated call, where Add
    ''' throws on the existing columns, returns without filling more.
    ''' </summary>
    Public Sub AddMucGia(ByVal tb As DataTable, ByVal lstPrice As String)
        Try
            ' s_ID becomes the primary key, so tb must have that column with unique values.
            tb.PrimaryKey = New DataColumn() {tb.Columns("s_ID")}
            Dim sSQL As String = "Select s_ID,s_Name from Ls_PriceLevel where b_Type=1"
            If lstPrice <> "" Then sSQL = sSQL & " AND s_ID IN " & lstPrice
            Dim tbPrice As DataTable = getTableSQL(sSQL)
            If tbPrice Is Nothing OrElse tbPrice.Rows.Count = 0 Then
                Return
            End If
            sSQL = "Select s_Product_ID,s_PriceLevel_ID,m_CustomPrice,f_Discount,f_Discount2 from PR_PriceLevel_Detail"
            If lstPrice <> "" Then sSQL = sSQL & " Where s_PriceLevel_ID IN " & lstPrice
            Dim tbDetail As DataTable = getTableSQL(sSQL)
            If tbDetail Is Nothing Then
                Return
            End If
            Dim rows() As DataRow = Nothing
            For Each r As DataRow In tbPrice.Rows
                Dim sCol As String = r("s_ID").ToString
                Dim sColCK As String = "f_" & sCol
                Dim sColCK2 As String = "f2_" & sCol
                tb.Columns.Add(sCol, GetType(Double))
                tb.Columns.Add(sColCK, GetType(Double))
                tb.Columns.Add(sColCK2, GetType(Double))
                tb.Columns(sCol).Caption = r("s_Name").ToString
                tb.Columns(sColCK).Caption = r("s_Name").ToString & vbCrLf & "CK(%)"
                tb.Columns(sColCK2).Caption = r("s_Name").ToString & vbCrLf & "CK2(%)"
            Next
            For Each r As DataRow In tbDetail.Rows
                Dim Product_ID As String = CStr(r("s_Product_ID"))
                Dim PriceLevel_ID As String = CStr(r("s_PriceLevel_ID"))
                Dim sColCK As String = "f_" & PriceLevel_ID
                Dim sColCK2 As String = "f2_" & PriceLevel_ID
                rows = tb.Select("s_ID='" & Product_ID & "'")
                If rows.Length > 0 Then
                    rows(0)(PriceLevel_ID) = r("m_CustomPrice")
                    rows(0)(sColCK) = r("f_Discount")
                    rows(0)(sColCK2) = r("f_Discount2")
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sets, on each tb row matched by s_ID, the base-unit quantity of V_FullOrderDetails overall
    ''' (QtyOrder), in the current month (Bantrongthang) and in the current quarter (BantrongQui),
    ''' each less the PR_ImportDetailReturn quantity of the same period. Nhom restricts every query
    ''' to one s_ProductGroupID unless it is empty, "0" or "-1". Periods follow the server date;
    ''' products without sales stay DBNull unless a return makes them negative.
    ''' </summary>
    Public Sub AddQtySale(ByVal tb As DataTable, ByVal Nhom As String)
        Dim sSQL As String = ""
        Try
            tb.PrimaryKey = New DataColumn() {tb.Columns("s_ID")}
            If Not tb.Columns.Contains("QtyOrder") Then tb.Columns.Add("QtyOrder", GetType(Double))
            If Not tb.Columns.Contains("BantrongThang") Then tb.Columns.Add("Bantrongthang", GetType(Double))
            If Not tb.Columns.Contains("BantrongQui") Then tb.Columns.Add("BantrongQui", GetType(Double))

            sSQL = "Select dt.s_Product_ID,Qty=SUM(dt.f_Convert*dt.f_Quantity)"
            sSQL &= " from V_FullOrderDetails dt"
            If Nhom <> "" AndAlso Nhom <> "0" AndAlso Nhom <> "-1" Then sSQL = sSQL & " where Exists(Select 1 from Ls_Products p where p.s_ProductGroupID=N'" & Nhom.Replace("'", "''") & "' AND p.s_ID=dt.s_Product_ID)"
            sSQL &= " Group by dt.s_Product_ID"
            Dim tbQty As DataTable = getTableSQL(sSQL)
            Dim rows() As DataRow = Nothing
            If tbQty IsNot Nothing AndAlso tbQty.Rows.Count > 0 Then
                For Each r As DataRow In tbQty.Rows
                    rows = tb.Select("s_ID='" & r("s_Product_ID").ToString & "'")
                    If rows.Length > 0 Then rows(0)("QtyOrder") = r("Qty")
                Next
            End If

            ' The time is dropped so the month runs from midnight on its first day to the first of
            ' the next month, end exclusive.
            Dim dNow As DateTime = CDate(Format(getDateSrv(), "yyyy-MM-dd"))
            Dim dFrom As DateTime = dNow.AddDays(1 - dNow.Day)
            Dim dTo As DateTime = dFrom.AddMonths(1)
            sSQL = "Select dt.s_Product_ID,Qty=SUM(dt.f_Convert*dt.f_Quantity)"
            sSQL &= " from V_FullOrderDetails dt"
            sSQL &= " JOIN V_FullOrder v ON dt.s_OrderID=v.s_ID"
            sSQL = sSQL & " where v.dt_OrderDate>='" & Format(dFrom, "yyyy-MM-dd") & "' AND v.dt_OrderDate<'" & Format(dTo, "yyyy-MM-dd") & "'"
            If Nhom <> "" AndAlso Nhom <> "0" AndAlso Nhom <> "-1" Then sSQL = sSQL & " AND Exists(Select 1 from Ls_Products p where p.s_ProductGroupID=N'" & Nhom.Replace("'", "''") & "' AND p.s_ID=dt.s_Product_ID)"
            sSQL &= " Group by dt.s_Product_ID"
            tbQty = getTableSQL(sSQL)
            If tbQty IsNot Nothing AndAlso tbQty.Rows.Count > 0 Then
                For Each r As DataRow In tbQty.Rows
                    rows = tb.Select("s_ID='" & r("s_Product_ID").ToString & "'")
                    If rows.Length > 0 Then rows(0)("Bantrongthang") = r("Qty")
                Next
            End If

            ' Quarters start in months 1, 4, 7 and 10; in month 5 the range starts with month 4
            ' and ends before month 7.
            Select Case dNow.Month
                Case 1, 2, 3
                    dFrom = CDate(dNow.Year.ToString & "-1-1")
                Case 4, 5, 6
                    dFrom = CDate(dNow.Year.ToString & "-4-1")
                Case 7, 8, 9
                    dFrom = CDate(dNow.Year.ToString & "-7-1")
                Case Else
                    dFrom = CDate(dNow.Year.ToString & "-10-1")
            End Select
            dTo = dFrom.AddMonths(3)
            sSQL = "Select dt.s_Product_ID,Qty=SUM(dt.f_Convert*dt.f_Quantity)"
            sSQL &= " from V_FullOrderDetails dt"
            sSQL &= " JOIN V_FullOrder v ON dt.s_OrderID=v.s_ID"
            sSQL = sSQL & " where v.dt_OrderDate>='" & Format(dFrom, "yyyy-MM-dd") & "' AND v.dt_OrderDate<'" & Format(dTo, "yyyy-MM-dd") & "'"
            If Nhom <> "" AndAlso Nhom <> "0" AndAlso Nhom <> "-1" Then sSQL = sSQL & " AND Exists(Select 1 from Ls_Products p where p.s_ProductGroupID=N'" & Nhom.Replace("'", "''") & "' AND p.s_ID=dt.s_Product_ID)"
            sSQL &= " Group by dt.s_Product_ID"
            tbQty = getTableSQL(sSQL)
            If tbQty IsNot Nothing AndAlso tbQty.Rows.Count > 0 Then
                For Each r As DataRow In tbQty.Rows
                    rows = tb.Select("s_ID='" & r("s_Product_ID").ToString & "'")
                    If rows.Length > 0 Then rows(0)("BantrongQui") = r("Qty")
                Next
            End If

            ' Returns are subtracted from the sales totals written above, so these blocks must run
            ' after the sales blocks; in reverse order the sales would overwrite the subtraction.
            sSQL = "Select dt.s_Product_ID,Qty=SUM(dt.f_Convert*dt.f_Quantity)"
            sSQL &= " from PR_ImportDetailReturn dt"
            If Nhom <> "" AndAlso Nhom <> "0" AndAlso Nhom <> "-1" Then sSQL = sSQL & " where Exists(Select 1 from Ls_Products p where p.s_ProductGroupID=N'" & Nhom.Replace("'", "''") & "' AND p.s_ID=dt.s_Product_ID)"
            sSQL &= " Group by dt.s_Product_ID"
            tbQty = getTableSQL(sSQL)
            If tbQty IsNot Nothing AndAlso tbQty.Rows.Count > 0 Then
                For Each r As DataRow In tbQty.Rows
                    rows = tb.Select("s_ID='" & r("s_Product_ID").ToString & "'")
                    If rows.Length > 0 Then rows(0)("QtyOrder") = IsNull(rows(0)("QtyOrder"), 0) - r("Qty")
                Next
            End If

            dFrom = dNow.AddDays(1 - dNow.Day)
            dTo = dFrom.AddMonths(1)
            sSQL = "Select dt.s_Product_ID,Qty=SUM(dt.f_Convert*dt.f_Quantity)"
            sSQL &= " from PR_ImportDetailReturn dt"
            sSQL &= " JOIN Ls_ImportReturns v ON dt.s_Import_ID=v.s_ID"
            sSQL = sSQL & " where v.dt_ImportDate>='" & Format(dFrom, "yyyy-MM-dd") & "' AND v.dt_ImportDate<'" & Format(dTo, "yyyy-MM-dd") & "'"
            If Nhom <> "" AndAlso Nhom <> "0" AndAlso Nhom <> "-1" Then sSQL = sSQL & " AND Exists(Select 1 from Ls_Products p where p.s_ProductGroupID=N'" & Nhom.Replace("'", "''") & "' AND p.s_ID=dt.s_Product_ID)"
            sSQL &= " Group by dt.s_Product_ID"
            tbQty = getTableSQL(sSQL)
            If tbQty IsNot Nothing AndAlso tbQty.Rows.Count > 0 Then
                For Each r As DataRow In tbQty.Rows
                    rows = tb.Select("s_ID='" & r("s_Product_ID").ToString & "'")
                    If rows.Length > 0 Then rows(0)("Bantrongthang") = IsNull(rows(0)("Bantrongthang"), 0) - r("Qty")
                Next
            End If

            Select Case dNow.Month
                Case 1, 2, 3
                    dFrom = CDate(dNow.Year.ToString & "-1-1")
                Case 4, 5, 6
                    dFrom = CDate(dNow.Year.ToString & "-4-1")
                Case 7, 8, 9
                    dFrom = CDate(dNow.Year.ToString & "-7-1")
                Case Else
                    dFrom = CDate(dNow.Year.ToString & "-10-1")
            End Select
            dTo = dFrom.AddMonths(3)
            sSQL = "Select dt.s_Product_ID,Qty=SUM(dt.f_Convert*dt.f_Quantity)"
            sSQL &= " from PR_ImportDetailReturn dt"
            sSQL &= " JOIN Ls_ImportReturns v ON dt.s_Import_ID=v.s_ID"
            sSQL = sSQL & " where v.dt_ImportDate>='" & Format(dFrom, "yyyy-MM-dd") & "' AND v.dt_ImportDate<'" & Format(dTo, "yyyy-MM-dd") & "'"
            If Nhom <> "" AndAlso Nhom <> "0" AndAlso Nhom <> "-1" Then sSQL = sSQL & " AND Exists(Select 1 from Ls_Products p where p.s_ProductGroupID=N'" & Nhom.Replace("'", "''") & "' AND p.s_ID=dt.s_Product_ID)"
            sSQL &= " Group by dt.s_Product_ID"
            tbQty = getTableSQL(sSQL)
            If tbQty IsNot Nothing AndAlso tbQty.Rows.Count > 0 Then
                For Each r As DataRow In tbQty.Rows
                    rows = tb.Select("s_ID='" & r("s_Product_ID").ToString & "'")
                    If rows.Length > 0 Then rows(0)("BantrongQui") = IsNull(rows(0)("BantrongQui"), 0) - r("Qty")
                Next
            End If
        Catch ex As Exception
            ' sSQL holds the last statement built, so the log shows which step failed.
            WriteLog(sSQL & ";(" & ex.Message & ")")
            RaiseEvent _error(ex.Message)
        End Try
    End Sub
End Class
