' Translates report captions. getMsgRpt reads a language number from Lang.txt and, for any
' language other than 1, looks the caption up in the Lang.mdb Access database through
' OpenDataSetAccess. A missing file, a failed query or an absent translation leaves the caption
' unchanged.
Imports System
Imports System.Data.OleDb
Imports System.Data
Imports System.IO
Imports System.Runtime.InteropServices.Marshal

Module ModLang
    Public Function getMsgRpt(ByVal Msg As String) As String
        ' Assigning to the function name presets the return value, so every early exit yields the
        ' original text.
        getMsgRpt = Msg
        Dim myLangID As Integer = 1
        Dim LangID As String
        Dim ds As DataSet
        If File.Exists("Lang.txt") Then
            LangID = File.ReadAllText("Lang.txt")
            ' Empty or non-numeric content keeps language 1, which skips the database entirely.
            If LangID <> "" AndAlso IsNumeric(LangID) Then myLangID = CInt(LangID)
        End If
        If myLangID <> 1 Then
            Dim strSQL As String
            ' OleDb binds parameters by position to the ?, so the @Msg name plays no part in
            ' matching. When several translations exist, the lowest l.ID wins.
            strSQL = "Select l.Msg from tblTxtRpt r, tblMultiTxtRpt l where r.Valid=Yes AND r.ID=l.Report_ID AND l.LangID=" + myLangID.ToString
            strSQL += " AND r.Msg=? Order by l.ID asc"
            ds = OpenDataSetAccess(strSQL, New OleDbParameter("@Msg", Msg))
            If Not ds Is Nothing AndAlso ds.Tables(0).Rows.Count > 0 Then
                getMsgRpt = ds.Tables(0).Rows(0).Item("Msg").ToString
            End If
        End If
    End Function
    Private Function OpenDataSetAccess(ByVal strSQL As String, ByVal ParamArray Parameters() As OleDbParameter) As DataSet
        Dim DBPass As String = "2010"
        Dim DBPath As String = "Lang.mdb"
        ' Both paths are relative, so they resolve against the current working directory.
        If Not File.Exists(DBPath) Then Return Nothing
        Dim ConnectionString As String = "Provider=Microsoft.Jet.OLEDB.4.0;" + _
               "Data source=" + DBPath + ";Jet OLEDB:Database Password=" + DBPass + _
                ";Mode=ReadWrite|Share Deny None;" + _
                "Persist Security Info=False"
        Dim OleDbConnect As OleDbConnection
        OleDbConnect = New OleDbConnection
        OleDbConnect.ConnectionString = ConnectionString
        Try
            OleDbConnect.Open()
        Catch ex As Exception
            ' A missing file, a failed open and a failed fill all return Nothing, which getMsgRpt
            ' treats as no translation.
            Return Nothing
        End Try
        Dim daFact As New OleDbDataAdapter(strSQL, OleDbConnect)
        daFact.SelectCommand.CommandType = CommandType.Text
        If Parameters IsNot Nothing Then daFact.SelectCommand.Parameters.AddRange(Parameters)
        Dim dsFact As New DataSet
        Try
            daFact.Fill(dsFact)
            OleDbConnect.Close()
        Catch ex As Exception
            OleDbConnect.Close()
            Return Nothing
        End Try
        OleDbConnect.Close()
        Return dsFact
    End Function
End Module
