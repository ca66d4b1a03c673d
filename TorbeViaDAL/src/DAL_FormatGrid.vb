' Reads and writes grid column layouts in tbCfFormatGrid, keyed by Functionkey and GridKey.
' getFunction lists the key pairs. LoadFormat returns one grid's columns with IsChange set to 0,
' s2 renamed FormatType and Format renamed DataType. Save writes back only the rows whose IsChange
' the caller set to True, mapping FormatType back to s2. getData runs whatever SQL text it is
' given.
Imports TorbeVia.Model

Imports System.Data
Imports System.Data.SqlClient

Public Class DAL_FormatGrid
    Inherits DALSQL

    Public Function getFunction() As DataTable
        ' Distinct collapses the per-column rows into one per key pair. fulltext joins the keys,
        ' so Functionkey "Sales" and GridKey "Main" give "Sales | Main".
        Return getTableSQL("Select Distinct Functionkey,GridKey,fulltext=Functionkey +' | ' + GridKey from tbCfFormatGrid Order by Functionkey")
    End Function
    Public Function LoadFormat(ByVal Functionkey As String, ByVal GridKey As String) As DataTable
        Try
            Dim tb As DataTable = getTableSQL("Select IsChange=Cast(0 as bit), s_ID,FieldName,Caption,Position,Size,Visible,s1,FormatType=s2,DataType=[Format],s3 From tbCfFormatGrid where Functionkey=@Functionkey AND GridKey=@GridKey Order by Ordinal", New SqlParameter("@Functionkey", Functionkey), New SqlParameter("@GridKey", GridKey))
            Return tb
        Catch ex As Exception
            ' A failure is logged through WriteLog and the function then returns Nothing.
            WriteLog(ex.Message)
        End Try

        Return Nothing
    End Function

    Public Function Save(ByVal tb As DataTable) As Boolean
        Try
            Dim sql As String = "Update tbCfFormatGrid set Caption=@Caption,Visible=@Visible,Position=@Position,s1=@s1,s2=@s2,Size=@Size,s3=@s3 where s_ID=@s_ID"

            ' Relies on the IsChange column added by LoadFormat; rows the caller left unflagged
            ' are not written.
            Dim arrRow() As DataRow = tb.Select("IsChange=True")
            For Each row As DataRow In arrRow
                Dim ID As String = row.Item("s_ID").ToString
                Dim Caption As String = row.Item("Caption").ToString
                ' A null Visible becomes False and a null Position or Size becomes 0. s1 and s3 go
                ' through ToString, so a DBNull becomes "".
                Dim Visible As Boolean = CBool(IsNull(row.Item("Visible"), False))
                Dim Position As Integer = CInt(IsNull(row.Item("Position"), 0))
                Dim Size As Integer = CInt(IsNull(row.Item("Size"), 0))
                Dim s1 As String = row.Item("s1").ToString
                ' The FormatType alias maps back to s2. DataType, read from Format, is never
                ' written back.
                Dim s2 As String = row.Item("FormatType").ToString
                Dim s3 As String = row.Item("s3").ToString

                ' Stops at the first failed update and returns False. Rows updated before it keep
                ' their changes.
                If Not execSQL(sql, _
                               New SqlParameter("@s_ID", ID), _
                               New SqlParameter("@Caption", Caption), _
                               New SqlParameter("@Visible", Visible), _
                               New SqlParameter("@Position", Position), _
                               New SqlParameter("@s1", s1), _
                               New SqlParameter("@Size", Size), _
                               New SqlParameter("@s2", s2), _
                               New SqlParameter("@s3", s3)) Then Return False


            Next

            ' Any exception is caught, and the function then ends with the Boolean default, False.
            Return True
        Catch ex As Exception

        End Try

    End Function
    Public Function getData(ByVal sql As String) As DataTable
        ' The text runs exactly as given, with no parameters.
        Return getTableSQL(sql)

    End Function

   
End Class
