' Stores and reads the rows that link one order total to the orders it covers, in
' Pr_OrderTotalDetail. UPDATEDB passes each non-null item to the private UPDATE, which gives it a
' key from getNewID and inserts it. DELETEDB removes every row of one order total in a single
' statement. getInfo reads those rows back, joined to V_Orders to bring in each order's number,
' date and total.
Imports System.Data.SqlClient
Imports TorbeVia.Model
Public Class DALPR_OrderTotalDetail
    Inherits DALSQL

    ''' <summary>
    ''' An empty list returns True. Null entries are skipped. The loop stops at the first insert
    ''' that execSQL reports as failed, and rows already inserted by this call stay in place here.
    ''' </summary>
    Public Function UPDATEDB(ByVal Arrm As IList(Of MPR_OrderTotalDetail), ByVal cn As M_Connection) As Boolean
        For Each c As MPR_OrderTotalDetail In Arrm
            If c IsNot Nothing Then
                If Not UPDATE(c, cn) Then Return False
            End If

        Next
        Return True
    End Function

    ''' <summary>
    ''' Only ever inserts a row, whatever the name suggests.
    ''' </summary>
    Private Function UPDATE(ByVal m As MPR_OrderTotalDetail, ByVal cn As M_Connection) As Boolean
        ' The key is written onto the passed object itself, so after UPDATEDB returns the caller's
        ' items carry their new s_ID.
        m.s_ID = Me.getNewID
        Dim sql As String = "Insert into [Pr_OrderTotalDetail]([s_ID], [s_OrderTotal_ID], [s_Order_ID]) "
        sql &= " values(@s_ID, @s_OrderTotal_ID, @s_Order_ID)"
        ' New SqlParameter(2) {} creates three slots, indexes 0 to 2, one for each placeholder.
        Dim l As SqlParameter() = New SqlParameter(2) {}
        l(0) = New SqlParameter("@s_ID", m.s_ID)
        l(1) = New SqlParameter("@s_OrderTotal_ID", m.s_OrderTotal_ID)
        l(2) = New SqlParameter("@s_Order_ID", m.s_Order_ID)
        Return execSQL(cn, sql, l)
    End Function
    Public Function getInfo(s_OrderTotal_ID As String) As IList(Of MPR_OrderTotalDetail)
        Dim lst As IList(Of MPR_OrderTotalDetail) = New List(Of MPR_OrderTotalDetail)()
        ' The left join keeps detail rows whose order is missing from V_Orders. Their s_SoPhieu,
        ' dt_NgayLap and m_TongTien come back null and take the fallbacks below.
        Dim sql As String = "Select p.s_ID,p.s_OrderTotal_ID,p.s_Order_ID,v.s_Order_ID as s_SoPhieu,v.dt_OrderDate as dt_NgayLap,v.m_OrderTotal as m_TongTien "
        sql &= " from Pr_OrderTotalDetail p left join  V_Orders v on  p.s_Order_ID=v.s_ID where s_OrderTotal_ID=@s_OrderTotal_ID"
        Dim l As SqlParameter() = New SqlParameter(0) {}
        l(0) = New SqlParameter("@s_OrderTotal_ID", s_OrderTotal_ID)
        Dim tb As DataTable = Me.getTableSQL(sql, l)
        ' When getTableSQL gives Nothing, an empty list is returned, so callers never receive
        ' Nothing.
        If tb Is Nothing Then Return lst
        For i As Integer = 0 To tb.Rows.Count - 1
            If Not tb Is Nothing AndAlso tb.Rows.Count > 0 Then
                Dim m As MPR_OrderTotalDetail = New MPR_OrderTotalDetail()
                m.s_ID = IsNull(tb.Rows(i)("s_ID"), "")
                m.s_Order_ID = IsNull(tb.Rows(i)("s_Order_ID"), "")
                m.s_OrderTotal_ID = IsNull(tb.Rows(i)("s_OrderTotal_ID"), "")
                m.s_SoPhieu = IsNull(tb.Rows(i)("s_SoPhieu"), "")
                ' A missing order date falls back to 1900-01-01 rather than Nothing.
                m.dt_NgayLap = IsNull(tb.Rows(i)("dt_NgayLap"), CDate("1900-1-1"))
                m.m_TongTien = IsNull(tb.Rows(i)("m_TongTien"), 0)
                lst.Add(m)
            End If
        Next
        Return lst
    End Function
    ''' <summary>
    ''' One statement removes all detail rows of the order total. The result is whatever execSQL
    ''' returns.
    ''' </summary>
    Public Function DELETEDB(s_OrderTotal_ID As String, cn As M_Connection) As Boolean
        Dim sql As String = "Delete from Pr_OrderTotalDetail where s_OrderTotal_ID=@s_OrderTotal_ID"
        Dim l As SqlParameter() = New SqlParameter(0) {}
        l(0) = New SqlParameter("@s_OrderTotal_ID", s_OrderTotal_ID)
        Return execSQL(cn, sql, l)
    End Function
End Class
