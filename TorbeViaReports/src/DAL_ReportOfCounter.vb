' Builds report data for sales orders by counter, store, product group and day, using the query
' helpers inherited from DALSQL. Most reports run one SQL batch that deletes the caller's rows
' from the scratch table rptProductOrder by [ID] (the CPUID argument), refills that table and then
' selects the rows back. Callers with different CPUID values therefore do not overwrite each
' other's rows. Date filters keep orders whose day falls between fromDate and toDate inclusive and
' ignore the time of day. Reports that return a DataSet link a parent table to a detail table
' through a relation named Ref.
Imports TorbeVia.DAL
Imports System.Data.SqlClient
Public Class DAL_ReportOfCounter
    Inherits DALSQL 
#Region "Get data Report of Counter"
'Counter
    Public Function getListCounter() As DataTable
        Return getTableSQL("Select * from Ls_Counter Order by Ordinal asc")
    End Function
    ''' <summary>
    ''' Maps the unit choice to the view whose Exchange column rescales quantities and prices. Any
    ''' value outside 0 to 3 falls back to the order view. The result is always one of these fixed
    ''' names, which matters because the caller splices it into the SQL text.
    ''' </summary>
    Private Function getTableNameUnit(ByVal Unit As Integer) As String
        'Unit::: 0-Valuation of order; 1-Valuation of import; 2-Valuation of remain; 3-Transfer balance
        Dim tbn As String = "V_DefaultUnitOrder"
        Select Case Unit
            Case 0 : tbn = "V_DefaultUnitOrder"
            Case 1 : tbn = "V_DefaultUnitImport"
            Case 2 : tbn = "V_DefaultUnitInstock"
            Case 3 : tbn = "V_UnitMain"
        End Select
        Return tbn
    End Function
    ''' <summary>
    ''' Returns two tables joined by the relation Ref: product groups with summed totals as the
    ''' parent, and order detail lines as the child. An empty CounterID, Store_ID or Group_ID means
    ''' no filter on that field.
    ''' </summary>
    Public Function rptDetailOrder(ByVal CPUID As String, ByVal Store_ID As String, ByVal Group_ID As String, _
            ByVal fromDate As Date, ByVal toDate As Date, ByVal Unit As Integer, ByVal CounterID As String) As DataSet
        Dim arrParam(5) As SqlParameter
        arrParam(0) = New SqlParameter("@Store_ID", Store_ID)
        arrParam(1) = New SqlParameter("@fromDate", fromDate)
        arrParam(2) = New SqlParameter("@Group_ID", Group_ID)
        arrParam(3) = New SqlParameter("@toDate", toDate)
        arrParam(4) = New SqlParameter("@ID", CPUID)
        arrParam(5) = New SqlParameter("@CounterID", CounterID)
        Dim Str As String = "", tbn As String = getTableNameUnit(Unit)
        'Delete rptProductOrder
        Str = " Delete from rptProductOrder where [ID]=@ID"
        'Insert table report detail of store, group and product:
        Str &= " Insert into rptProductOrder([ID], Store_Name, s_Store_ID, Group_ID, Product_ID, Product_Name, "
        Str &= "    Unit, Exchange, Price, Qty, s_Order_ID, dt_OrderDate, f_Discount, m_Discount, Total)"
        Str &= " Select @ID, ls.s_Name as Store_Name, ls.s_Store_ID, v.Group_ID, v.Product_ID, v.Product_Name, "
        ' Converts price and quantity into the chosen unit. For example, Exchange 12, m_Price 5,
        ' f_Convert 1 and f_Quantity 24 give Price 60 and Qty 2.
        Str &= "    v.Unit, v.Exchange, v.Exchange*dt.m_Price/dt.f_Convert as Price, "
        Str &= "    dt.f_Quantity*dt.f_Convert/v.Exchange as Qty, o.s_Order_ID, o.dt_OrderDate, dt.f_Discount,"
        ' Total uses the stored price and quantity, so it is the same for every Unit choice. For
        ' example, price 5, m_Discount 1, quantity 24 and f_Discount 10 give 4*24*0.9 = 86.4.
        Str &= "    dt.m_Discount, (dt.m_Price-dt.m_Discount)*dt.f_Quantity*(1-dt.f_Discount/100) as Total"
        Str &= " from v_fullorderDetails dt, v_fullorder o, [" & tbn & "] v, ls_Stores ls"
        Str &= " where dt.s_OrderID=o.s_ID and v.Product_key=dt.s_Product_ID and dt.s_Store_ID=ls.s_ID"
        ' The first Datediff is zero or less when the order day is on or after fromDate. The
        ' second is zero or more when the order day is on or before toDate.
        Str &= "    and Datediff(day,o.dt_OrderDate,@fromDate)<=0 and Datediff(day,o.dt_OrderDate,@toDate)>=0"
        If CounterID <> "" Then Str &= " and o.s_Col1=@CounterID"
        If Store_ID <> "" Then Str &= " and dt.s_Store_ID=@Store_ID"
        If Group_ID <> "" Then Str &= " and v.Group_ID=@Group_ID"
        Str &= " Order by v.Product_Name"
        'Select to view Report
        Str &= " Select * from rptProductOrder where [ID]=@ID"

        Dim ds As New DataSet
        Dim dt As DataTable = getTableSQL(Str, arrParam)
        ' The group query needs only @Group_ID, so the other parameter slots are cleared before
        ' reuse.
        arrParam(0) = Nothing : arrParam(1) = Nothing
        arrParam(2) = New SqlParameter("@Group_ID", Group_ID)
        arrParam(3) = Nothing : arrParam(4) = Nothing : arrParam(5) = Nothing
        If Group_ID <> "" Then
            Str = "Select s_ID,s_Name,s_ProductGroup_ID,cast(0 as money) as Total from ls_ProductGroups where s_ID=@Group_ID Order by s_Name"
        Else
            Str = "Select s_ID,s_Name,s_ProductGroup_ID,cast(0 as money) as Total from ls_ProductGroups  Order by s_Name"
        End If
        Dim dtGroup As DataTable = getTableSQL(Str, arrParam)
        'Calculator Total for Group
        For Each dr As DataRow In dtGroup.Rows
            ' Single quotes are doubled because the group id is embedded in a DataTable filter
            ' expression.
            Dim row() As DataRow = dt.Select("Group_ID='" & dr("s_ID").ToString.Replace("'", "''") & "'")
            ' Groups with no detail rows are dropped, so the parent table lists only groups that
            ' have orders in the range.
            If row.Length = 0 Then
                dr.Delete()
            Else
                For Each r As DataRow In row
                    dr("Total") += r("Total")
                Next
            End If
        Next
        ds.Tables.Add(dtGroup.Copy) : ds.Tables.Add(dt.Copy)
        ' By default the relation also adds constraints, so every Group_ID in the detail table
        ' must match an s_ID in the group table.
        ds.Relations.Add("Ref", ds.Tables(0).Columns("s_ID"), ds.Tables(1).Columns("Group_ID"))
        Return ds
    End Function
    Public Function rptTotalOrder(ByVal CPUID As String, ByVal fromDate As Date, ByVal toDate As Date, _
            ByVal CounterID As String) As DataSet
        Dim arrParam(3) As SqlParameter
        ' The array order is irrelevant because parameters are bound by name.
        arrParam(1) = New SqlParameter("@fromDate", fromDate)
        arrParam(0) = New SqlParameter("@toDate", toDate)
        arrParam(2) = New SqlParameter("@ID", CPUID)
        arrParam(3) = New SqlParameter("@CounterID", CounterID)

        Dim Str As String = ""
        'Delete rptProductOrder
        Str = " Delete from rptProductOrder where [ID]=@ID"
        Str &= " Insert into rptProductOrder([ID], Object_ID,s_Order_ID,dt_OrderDate,Total) "
        ' Rebuilds the order date from its year, month and day and casts it to smalldatetime. This
        ' strips the time of day, so all orders on one day share one value for the relation.
        Str &= " Select @ID,s_ObjectID, s_Order_ID,cast(ltrim(rtrim(str(year(o.dt_OrderDate))))+'-'+ltrim(rtrim(str(month(o.dt_OrderDate))))+'-'+ltrim(rtrim(str(day(o.dt_OrderDate)))) as smalldatetime),m_OrderTotal from V_FullOrder o"
        Str &= "  where Datediff(day,o.dt_OrderDate,@fromDate)<=0 and Datediff(day,o.dt_OrderDate,@toDate)>=0"
        If CounterID <> "" Then Str &= " and o.s_Col1=@CounterID"
        Str &= " Select distinct r.dt_OrderDate from rptProductOrder r where [ID]=@ID"
        ' The inner join drops orders whose Object_ID has no matching row in Ls_Objects.
        Str &= " Select r.s_Order_ID,r.dt_OrderDate,r.Total,ls.s_Object_ID,ls.s_Name as ObjectName "
        Str &= " from rptProductOrder r, Ls_Objects ls where r.[ID]=@ID and r.Object_ID=ls.s_ID"
        Str &= " Order by r.dt_OrderDate asc, ls.s_Name asc"

        ' The Delete and Insert statements return no rows, so Tables(0) holds the distinct dates
        ' and Tables(1) holds the orders.
        Dim ds As DataSet = getDatasetSQL(Str, arrParam)
        ds.Relations.Add("Ref", ds.Tables(0).Columns("dt_OrderDate"), ds.Tables(1).Columns("dt_OrderDate"))
        Return ds
    End Function
    Public Function rptCompareCheck_SALE(ByVal CPUID As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal CounterID As String) As DataTable
        Dim arrParam(3) As SqlParameter
        arrParam(1) = New SqlParameter("@fromDate", fromDate)
        arrParam(0) = New SqlParameter("@toDate", toDate)
        arrParam(2) = New SqlParameter("@ID", CPUID)
        arrParam(3) = New SqlParameter("@CounterID", CounterID)
        Dim Str As String = ""
        ' Balance is ordered minus checked quantity per product; for example, 10 ordered and 7
        ' checked give 3.
        Str &= "  Select ls.s_Product_ID,ls.s_Name,sum(v.QtyOrder) as QOrder,sum(v.QtyCheck) as QCheck,sum(v.QtyOrder-v.QtyCheck) as Balance"
        Str &= " from V_Order_Check v, ls_Products ls where v.s_Product_ID=ls.s_ID"
        Str &= "  AND Datediff(day,v.dayMonth,@fromDate)<=0 and Datediff(day,v.dayMonth,@toDate)>=0"
        If CounterID <> "" Then Str &= " and v.Counter_ID=@CounterID"
        Str &= " group by ls.s_Product_ID,ls.s_Name"
        Dim dt As DataTable = getTableSQL(Str, arrParam)
        Return dt
    End Function
    Public Function rptTotalCounter(ByVal CPUID As String, ByVal fromDate As Date, ByVal toDate As Date) As DataSet
        Dim arrParam(3) As SqlParameter
        arrParam(1) = New SqlParameter("@fromDate", fromDate)
        arrParam(0) = New SqlParameter("@toDate", toDate)
        arrParam(2) = New SqlParameter("@ID", CPUID)

        Dim Str As String = ""
        'Delete rptProductOrder
        Str = " Delete from rptProductOrder where [ID]=@ID"
        Str &= " Insert into rptProductOrder([ID], Object_ID,dt_OrderDate,Total) "
        ' Groups orders by counter (s_Col1) and by day, so each counter gets one summed total per
        ' day.
        Str &= " Select @ID,o.s_Col1, cast(ltrim(rtrim(str(year(o.dt_OrderDate))))+'-'+ltrim(rtrim(str(month(o.dt_OrderDate))))+'-'+ltrim(rtrim(str(day(o.dt_OrderDate)))) as smalldatetime),sum(m_OrderTotal) from V_FullOrder o"
        Str &= "  where Datediff(day,o.dt_OrderDate,@fromDate)<=0 and Datediff(day,o.dt_OrderDate,@toDate)>=0"
        Str &= " Group by o.s_Col1,cast(ltrim(rtrim(str(year(o.dt_OrderDate))))+'-'+ltrim(rtrim(str(month(o.dt_OrderDate))))+'-'+ltrim(rtrim(str(day(o.dt_OrderDate)))) as smalldatetime)"
        Str &= " Select distinct r.dt_OrderDate from rptProductOrder r where [ID]=@ID"
        Str &= " Select ls.ID as Counter_ID,ls.Name as Counter_Name,r.dt_OrderDate,r.Total "
        ' Rows are matched to Ls_Counter through s_ID, so totals whose counter is not in that
        ' table are left out.
        Str &= " from rptProductOrder r, Ls_Counter ls where r.[ID]=@ID and r.Object_ID=ls.s_ID"
        Str &= " Order by r.dt_OrderDate asc, ls.Name asc"

        Dim ds As DataSet = getDatasetSQL(Str, arrParam)
        ds.Relations.Add("Ref", ds.Tables(0).Columns("dt_OrderDate"), ds.Tables(1).Columns("dt_OrderDate"))
        Return ds
    End Function
    ''' <summary>
    ''' Runs caller-supplied SQL with the given parameters unchanged.
    ''' </summary>
    Public Function getCounterTable(ByVal Str As String, ByVal ParamArray listParameter() As SqlParameter) As DataTable
        Return getTableSQL(Str, listParameter)
    End Function
#End Region 
End Class
