Imports System.Data.SqlClient
''' <summary>
''' Program settings: the single row of tblConfig, whose columns carry the names of the
''' MConfigProgram properties.
''' </summary>
Public Class DAL_ConfigProgram
    Inherits DALSQL

    ''' <summary>
    ''' Reads the first tblConfig row into a new MConfigProgram. Columns the table lacks and null
    ''' values leave the model's defaults; with no row (or a failed query) all are defaults.
    ''' </summary>
    Public Function getInfo() As MConfigProgram
        Dim m As New MConfigProgram
        Dim dt As DataTable = getTableSQL("Select top 1 * from tblConfig")
        If dt Is Nothing OrElse dt.Rows.Count = 0 Then Return m
        Dim r As DataRow = dt.Rows(0)
        For Each p As Reflection.PropertyInfo In GetType(MConfigProgram).GetProperties()
            If dt.Columns.Contains(p.Name) AndAlso Not IsDBNull(r(p.Name)) Then
                If p.PropertyType Is GetType(Byte()) Then
                    p.SetValue(m, r(p.Name), Nothing)
                Else
                    p.SetValue(m, Convert.ChangeType(r(p.Name), p.PropertyType), Nothing)
                End If
            End If
        Next
        Return m
    End Function

    ''' <summary>
    ''' Writes every property whose column exists in tblConfig (a logo left Nothing is not written):
    ''' updates the row, or inserts it when the table is still empty.
    ''' </summary>
    Public Function UPDATEDB(ByVal m As MConfigProgram) As Boolean
        Dim dt As DataTable = getTableSQL("Select top 1 * from tblConfig")
        If dt Is Nothing Then Return False
        Dim cols As New List(Of String)
        Dim pars As New List(Of SqlParameter)
        For Each p As Reflection.PropertyInfo In GetType(MConfigProgram).GetProperties()
            Dim v As Object = p.GetValue(m, Nothing)
            ' No logo set keeps the stored one (an empty value cannot go into a binary column).
            If Not dt.Columns.Contains(p.Name) OrElse v Is Nothing Then Continue For
            cols.Add(p.Name)
            pars.Add(New SqlParameter("@" & p.Name, v))
        Next
        If cols.Count = 0 Then Return False
        Dim sSQL As String
        If dt.Rows.Count = 0 Then
            sSQL = "Insert into tblConfig([" & String.Join("],[", cols) & "]) values(@" & String.Join(",@", cols) & ")"
        Else
            sSQL = "Update tblConfig set " & String.Join(",", cols.Select(Function(c) "[" & c & "]=@" & c))
        End If
        Return execSQL(sSQL, pars.ToArray)
    End Function
End Class
