' Reads and writes the per-task column-display settings kept in tblConfigColumnShow for one
' database object. getlistColumn lists the object's columns from the system catalog and flags
' those that already have a settings row for the task, along with their alias. Save replaces the
' task's settings with the rows of a table whose IsSelect is True, so it expects the IsSelect,
' ColName and AliasName columns that getlistColumn returns. Both methods run their SQL through
' getTableSQL and execSQL, which are inherited from DALSQL.
Imports System.Data.SqlClient

Public Class DAL_ConfigShowColumn
    Inherits DALSQL
    Public Function getlistColumn(ByVal sTask As String, ByVal ObjName As String) As DataTable
        Dim sql As String = ""
        ' IsSelect is True only when the left join found a settings row for this column and task,
        ' because tb.sTask is null only for unmatched columns.
        sql = "Select IsSelect=Case when not tb.sTask is null then CAST(1 as bit) else CAST(0 as bit) END"
        sql += " ,ColName=c.name,tb.AliasName"
        sql += " from sysobjects s"
        sql += " JOIN Syscolumns c ON s.id=c.id"
        ' The sTask test is part of the join condition rather than the WHERE clause. This keeps
        ' columns with no settings row in the result, with IsSelect False and a null alias.
        sql += " Left JOIN tblConfigColumnShow tb ON s.name=tb.ObjName and c.name=tb.ColName AND tb.sTask=@sTask"
        sql += " Where s.name=@ObjName"
        ' Both sides are trimmed or lowercased, so " ls_objects " matches. A task not listed below
        ' leaves strNotIn empty, and then no columns are excluded.
        If ObjName.Trim.ToLower = "LS_Objects".ToLower Then
            Dim strNotIn As String = ""
            Select Case sTask.ToLower
                Case "Order".ToLower
                    strNotIn = "('s_District_ID','s_Employee_ID','s_PriceLevel_ID','RouterId','s_Currency','s_PaymentTerm','i_Payment','s_ID','s_ObjectGroup_ID')"
                Case "PurchaseOrder".ToLower
                    strNotIn = "('s_District_ID','s_Employee_ID','s_PriceLevel_ID','RouterId','s_Currency','s_PaymentTerm','i_Payment','s_ID','s_Name','s_Object_ID','s_Address','s_Phone1','s_Phone2','s_ObjectGroup_ID')"
                Case "Quote".ToLower
                    strNotIn = "('s_District_ID','s_Employee_ID','s_PriceLevel_ID','RouterId','s_Currency','s_PaymentTerm','i_Payment','s_ID','s_Name','s_Object_ID','s_Address','s_Phone1','s_Phone2','s_ObjectGroup_ID')"
                Case "ImportReturn".ToLower
                    strNotIn = "('s_District_ID','s_Employee_ID','s_PriceLevel_ID','RouterId','s_Currency','s_PaymentTerm','i_Payment','s_ID','s_Name','s_Object_ID','s_Address','s_Phone1','s_Phone2','s_ObjectGroup_ID')"
                Case "Import".ToLower
                    strNotIn = "('s_District_ID','s_Employee_ID','s_PriceLevel_ID','RouterId','s_Currency','s_PaymentTerm','i_Payment','s_ID','s_Name','s_Object_ID','s_Address','s_Phone1','s_Phone2','s_ObjectGroup_ID')"
                Case "PurchaseImport".ToLower
                    strNotIn = "('s_District_ID','s_Employee_ID','s_PriceLevel_ID','RouterId','s_Currency','s_PaymentTerm','i_Payment','s_ID','s_ObjectGroup_ID')"
                Case "OrderReturn".ToLower
                    strNotIn = "('s_District_ID','s_Employee_ID','s_PriceLevel_ID','RouterId','s_Currency','s_PaymentTerm','i_Payment','s_ID','s_Name','s_Object_ID','s_Address','s_Phone1','s_Phone2','s_ObjectGroup_ID','s_TaxNo')"
                Case "Income".ToLower
                    strNotIn = "('s_District_ID','s_Employee_ID','s_PriceLevel_ID','RouterId','s_Currency','s_PaymentTerm','i_Payment','s_ID','s_Name','s_Object_ID','s_Address','s_Phone1','s_Phone2','s_ObjectGroup_ID')"
                Case "Outcome".ToLower
                    strNotIn = "('s_District_ID','s_Employee_ID','s_PriceLevel_ID','RouterId','s_Currency','s_PaymentTerm','i_Payment','s_ID','s_Name','s_Object_ID','s_Address','s_Phone1','s_Phone2','s_ObjectGroup_ID')"
            End Select
            ' The exclusion list is added to the SQL as literal text, not as a parameter.
            If strNotIn <> "" Then sql += " AND c.Name not in " & strNotIn
        End If

        sql += " Order by c.id"
        Return getTableSQL(sql, New SqlParameter("@sTask", sTask), New SqlParameter("@ObjName", ObjName))
    End Function
    Public Function Save(ByVal sTask As String, ByVal ObjName As String, ByVal tb As DataTable) As Boolean
        Try

            ' Existing rows for this task and object are deleted first, so the inserts below
            ' replace them completely. Any False from execSQL ends the method with False.
            Dim sql As String = "Delete from tblConfigColumnShow where sTask=@sTask AND ObjName=@ObjName"
            If Not execSQL(sql, New SqlParameter("@sTask", sTask), New SqlParameter("@ObjName", ObjName)) Then Return False
            sql = "Insert into tblConfigColumnShow(sTask,ObjName,ColName,AliasName,Ordinal)"
            sql += " values(@sTask,@ObjName,@ColName,@AliasName,@Ordinal)"
            ' Ordinal counts only the rows actually inserted, starting at 1. For example, three
            ' selected rows are stored as 1, 2 and 3.
            Dim number As Integer = 1
            Dim rows() As DataRow = tb.Select("IsSelect=True")
            For Each row As DataRow In rows
                If row.RowState = DataRowState.Deleted Then
                    Continue For
                Else
                    ' ToString turns a DBNull alias into an empty string, so an unset alias is
                    ' stored as "".
                    If Not execSQL(sql, New SqlParameter("@Ordinal", number), New SqlParameter("@sTask", sTask), New SqlParameter("@ObjName", ObjName), _
                                   New SqlParameter("@ColName", row("ColName").ToString), New SqlParameter("@AliasName", row("AliasName").ToString)) Then Return False
                    number += 1
                End If
            Next

            Return True

        Catch ex As Exception
            ' Any exception is shown in a critical message box and reported as False rather than
            ' thrown to the caller.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Return False
        End Try
    End Function
End Class
