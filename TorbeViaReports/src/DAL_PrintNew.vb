Imports System.Data.SqlClient
Imports TorbeVia.DAL

''' <summary>
''' Copies the rows a print layout needs from a view into rptPrint_New, one text column per
''' printed field (Col1 .. ColN), in the order to print.
''' </summary>
Public Class DAL_PrintNew
    Inherits DALSQL

    ''' <summary>
    ''' Replaces rptPrint_New with the first nCol columns of ViewName's rows that match the
    ''' condition strQuery, sorted by strOrder (either may be empty). Failures are raised as
    ''' _error by the query helpers.
    ''' </summary>
    Public Sub TransferData(ByVal ViewName As String, ByVal nCol As Integer, ByVal strQuery As String, ByVal strOrder As String)
        Dim sql As String = "Select * from [" & ViewName.Replace("]", "]]") & "]"
        If strQuery <> "" Then sql &= " where " & strQuery
        If strOrder <> "" Then sql &= " Order by " & strOrder
        Dim tb As DataTable = getTableSQL(sql)
        If tb Is Nothing Then Exit Sub
        If nCol > tb.Columns.Count Then nCol = tb.Columns.Count
        If Not execSQL("Delete from rptPrint_New") Then Exit Sub
        Dim cols As String = "", vals As String = ""
        For i As Integer = 1 To nCol
            cols &= ",Col" & i : vals &= ",@p" & i
        Next
        Dim ordinal As Integer = 0
        For Each r As DataRow In tb.Rows
            ordinal += 1
            Dim p As New List(Of SqlParameter) From {New SqlParameter("@Ordinal", ordinal)}
            For i As Integer = 1 To nCol
                p.Add(New SqlParameter("@p" & i, IsNull(r(i - 1), "").ToString))
            Next
            If Not execSQL("Insert into rptPrint_New(Ordinal" & cols & ") values(@Ordinal" & vals & ")", p.ToArray) Then Exit Sub
        Next
    End Sub
End Class
