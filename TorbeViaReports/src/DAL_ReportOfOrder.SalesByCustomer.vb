' Builds a month-by-customer sales pivot: one query sums order totals per customer per month, and
' each month becomes a column of a customer table. Customer rows are then regrouped under group
' header rows that hold per-month subtotals, with a grand-total row added when more than one group
' has data, and every row gets a total across months. The result is a DataSet holding the pivot
' table and a second table listing the month column names in chronological order. Nothing is
' returned when either query yields Nothing or any exception occurs.
Imports TorbeVia.DAL
Imports System.Data
Imports System.Data.SqlClient

Partial Public Class DAL_ReportOfOrder
    Inherits DALSQL
    ''' <summary>
    ''' Maps unit codes "0" to "3" to a view name; any other value, including Nothing, falls back to
    ''' V_DefaultUnitOrder.
    ''' </summary>
    Private Function getTableNameUnit(ByVal Unit As String) As String
        Dim tableName As String = "V_DefaultUnitOrder"
        Select Case Unit
            Case "0" : tableName = "V_DefaultUnitOrder"
            Case "1" : tableName = "V_DefaultUnitImport"
            Case "2" : tableName = "V_DefaultUnitInstock"
            Case "3" : tableName = "V_UnitMain"
        End Select
        Return tableName
    End Function

    'in chi tiet don hang ban hang theo khach hang
    Public Function rptChitietbanhang_theoKH(ByVal CPUID As String, ByVal ObjectGroup_ID As String, ByVal Object_ID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal uid As String, ByVal machinhanh As Integer) As DataSet
        Dim Ds As DataSet
        Dim dr1() As DataRow
        Try
            Dim _Select As String = ""
            ' Moves fromDate back to day 1 of its month: on day 17, AddDays(-16) lands on day 1.
            fromDate = Format(fromDate.AddDays(-fromDate.Day + 1), "yyyy-MM-dd")
            toDate = Format(toDate.AddDays(-toDate.Day + 1), "yyyy-MM-dd")
            ' First day of the month plus one month minus one day gives that month's last day, so
            ' the range always covers whole months.
            toDate = toDate.AddMonths(1).AddDays(-1)
            Dim arrSql(4) As SqlParameter
            arrSql(0) = New SqlParameter("@ID", CPUID)
            arrSql(1) = New SqlParameter("@Object_ID", Object_ID)
            arrSql(2) = New SqlParameter("@fromDate", fromDate)
            arrSql(3) = New SqlParameter("@toDate", toDate)
            arrSql(4) = New SqlParameter("@ObjectGroup_ID", ObjectGroup_ID)
            _Select = "Select M=Month(o.dt_OrderDate),Y=Year(o.dt_OrderDate)"
            _Select &= ",o.s_ObjectID,ls.s_Name as ObjName,ls.s_Object_ID as ObjID,ls.s_ObjectGroup_ID as Group_ID"
            _Select &= " ,Total=Sum(o.m_Ordertotal)"
            _Select &= " from v_fullorder o"
            _Select &= " JOIN Ls_Objects ls ON o.s_ObjectID=ls.s_ID"
            _Select &= " and " & getQueryDate(fromDate, toDate, "o.dt_OrderDate")
            ' A nonzero machinhanh filters on that value directly; only when it is zero does the
            ' PhanQuyenChinhanh clause apply, and then only if IsMultichinhanh.
            If Not machinhanh = 0 Then
                _Select &= " AND o.machinhanh=" & machinhanh
            Else
                If IsMultichinhanh Then
                    _Select &= PhanQuyenChinhanh(uid, "o")
                End If
            End If
            ' A single customer wins over a group; with neither given, any uid other than "admin"
            ' (case-insensitive) is restricted by DanhsachPhanquyenNhomKH, while admin gets no
            ' customer filter.
            If Not IsObjSelectOption Then
                If Not Object_ID = "" Then
                    _Select &= " and o.s_ObjectID=@Object_ID"
                ElseIf Not ObjectGroup_ID = "" Then
                    _Select &= " and ls.s_ObjectGroup_ID=@ObjectGroup_ID"
                ElseIf (Not uid.ToLower = "admin") Then
                    _Select &= " and ls.s_ObjectGroup_ID in " & DanhsachPhanquyenNhomKH(uid)
                End If
            Else
                _Select &= " AND ls.s_ID in " & DanhSachChonKhachHang(CPUID)
            End If

            ' Grouping gives one row per customer per month, and the year-then-month order makes
            ' month columns get created chronologically below.
            _Select &= " Group by Month(o.dt_OrderDate),Year(o.dt_OrderDate),o.s_ObjectID,ls.s_Name,ls.s_Object_ID,ls.s_ObjectGroup_ID"
            _Select &= " Order by Year(o.dt_OrderDate) asc,Month(o.dt_OrderDate) asc"
            Dim dt As DataTable = getTableSQL(_Select, arrSql)
            If dt Is Nothing Then Return Nothing
            Dim A As New DataTable
            A.Columns.Add("iType", GetType(String))
            A.Columns.Add("Group_ID", GetType(String))
            A.Columns.Add("s_ObjectID", GetType(String))
            A.Columns.Add("ObjID", GetType(String))
            A.Columns.Add("ObjName", GetType(String))
            A.Columns("ObjID").Caption = "Mã khách hàng"
            A.Columns("ObjName").Caption = "Tên khách hàng"
            ' Keying on s_ObjectID keeps one pivot row per customer.
            A.PrimaryKey = New DataColumn() {A.Columns("s_ObjectID")}
            Dim C As New DataTable
            C.Columns.Add("col")
            For Each dr As DataRow In dt.Rows
                Dim Total As Double = dr("Total")
                Dim m As String = dr("M").ToString
                Dim y As String = dr("Y").ToString
                ' Month 3 yields a name such as "3/" followed by the year, used as both column
                ' name and lookup key.
                Dim col As String = m & "/" & y
                ' The first occurrence of a month adds its Double column to A and records the name
                ' in C, so C lists the month columns in creation order.
                If Not A.Columns.Contains(col) Then
                    A.Columns.Add(col, GetType(Double))
                    C.Rows.Add(col)
                End If
                Dim ObjectID As String = dr("s_ObjectID").ToString
                dr1 = A.Select("s_ObjectID='" & ObjectID & "'")
                If dr1.Length = 0 Then
                    Dim R As DataRow = A.NewRow
                    R("iType") = "1"
                    R("s_ObjectID") = ObjectID
                    R("ObjID") = dr("ObjID")
                    R("ObjName") = dr("ObjName")
                    R("Group_ID") = dr("Group_ID")
                    R(col) = Total
                    A.Rows.Add(R)
                Else
                    ' A month cell not yet set is DBNull, so IsNull treats it as 0 before adding.
                    dr1(0)(col) = IsNull(dr1(0)(col), 0) + Total
                End If

            Next
            ' Added after all month columns so Total sits last.
            A.Columns.Add("Total", GetType(Double))
            A.Columns("Total").Caption = "Tổng tiền"
            'group 
            Dim Groups As DataTable = getTableSQL("Select * from Ls_ObjectGroups Order by s_Name", New SqlParameter() {})
            If Groups Is Nothing Then Return Nothing
            ' Copy then Clear keeps A's columns, captions and key but no rows.
            Dim B As DataTable = A.Copy
            B.Clear()
            For Each dgr As DataRow In Groups.Rows
                ' Groups come in name order and their customers sorted by ObjName; customers whose
                ' Group_ID matches no group row are left out of B.
                dr1 = A.Select("Group_ID='" & dgr("s_ID").ToString & "'", "ObjName")
                If dr1.Length > 0 Then
                    Dim Rgr As DataRow = B.NewRow
                    Rgr("iType") = "0"
                    Rgr("s_ObjectID") = dgr("s_ID")
                    Rgr("ObjName") = dgr("s_Name")
                    Rgr("Group_ID") = dgr("s_ID")
                    B.Rows.Add(Rgr)

                    ' Each customer row follows its header, and the header accumulates that
                    ' customer's amount for every month in C.
                    For Each dr As DataRow In dr1
                        B.ImportRow(dr)
                        For Each cr As DataRow In C.Rows
                            Rgr.Item(cr("col")) = IsNull(Rgr.Item(cr("col")), 0) + IsNull(dr.Item(cr("col")), 0)
                        Next
                    Next
                End If
            Next
            ' The grand total sums only header rows (iType "0"), so customers are not counted
            ' twice; with a single group no total row is added.
            dr1 = B.Select("iType='0'")
            If dr1.Length > 1 Then
                Dim Rgr As DataRow = B.NewRow
                Rgr("iType") = "2"
                Rgr("s_ObjectID") = "2"
                Rgr("ObjName") = "TỔNG CỘNG"
                Rgr("Group_ID") = ""
                For Each dr As DataRow In dr1
                    For Each cr As DataRow In C.Rows
                        Rgr.Item(cr("col")) = IsNull(Rgr.Item(cr("col")), 0) + IsNull(dr.Item(cr("col")), 0)
                    Next
                Next
                B.Rows.Add(Rgr)
            End If
            ' Every row, headers and grand total included, gets its sum across months; zero cells
            ' become DBNull, so cells of 5, 0 and 3 give Total 8 with the middle cell left empty.
            For Each dr As DataRow In B.Rows
                Dim total As Double = 0
                For Each cr As DataRow In C.Rows
                    total += IsNull(dr.Item(cr("col")), 0)
                    If IsNull(dr.Item(cr("col")), 0) = 0 Then
                        dr.Item(cr("col")) = DBNull.Value
                    End If
                Next
                dr("Total") = total
            Next
            Ds = New DataSet
            Ds.Tables.Add(B)
            ' C goes back alongside B so callers get the month columns in order.
            Ds.Tables.Add(C)
            Return Ds
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
End Class
