' Converts text character by character between two positionally paired lookup strings, Vowels and
' UVowels, and applies the Vowels-to-UVowels direction to every string cell of a DataSet. Each
' converter walks the input one character at a time, copies carriage returns and line feeds
' through unchanged, and swaps any character found in one lookup string for the character at the
' same position in the other. TCVN2Unicode rewrites rows in place using ConvertTCVN_Unicode.
Imports Excel = Microsoft.Office.Interop.Excel
Imports TorbeVia.BLL
Imports TorbeVia.Model
Imports Infragistics.Win.UltraWinGrid

Partial Public Class frmImportFromBMS
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub Frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ClearMemoryUses()
    End Sub

    Private Function ConvertTCVN_Unicode(ByVal strSource As String) As String
        Try
            Dim I As Object
            Dim ch As String
            Dim sVnCode, sBefore As String
            sBefore = ""
            sVnCode = ""
            sBefore = strSource
            For I = 1 To Len(sBefore)
                ch = Mid(sBefore, I, 1)
                ' Carriage return and line feed skip the lookup and are copied as they are.
                If ch = Chr(13) Then
                    sVnCode = sVnCode + Chr(13)
                Else
                    If ch = Chr(10) Then
                        sVnCode = sVnCode + Chr(10)
                    Else
                        ' InStr gives the 1-based position of the first match or 0, and Mid takes
                        ' the same position in UVowels, so a character at position 5 of Vowels
                        ' becomes character 5 of UVowels; the two strings must stay aligned.
                        Dim index As Object = InStr(Vowels, ch)
                        ' Not a Vietnamese characters
                        If index <= 0 Then
                            sVnCode = sVnCode + ch
                        Else
                            sVnCode = sVnCode + Mid(UVowels, index, 1)
                        End If
                    End If
                End If
            Next
            Return sVnCode
        Catch ex As Exception
            ' Any exception discards the whole string rather than returning a partial conversion.
            Return ""
        End Try
    End Function

    Private Function ConvertUnicode_TCVN(ByVal strSource As String) As String
        Try
            Dim I As Object
            Dim ch As String
            Dim sVnCode, sBefore As String

            sBefore = ""
            sVnCode = ""
            sBefore = strSource
            For I = 1 To Len(sBefore)
                ch = Mid(sBefore, I, 1)
                If ch = Chr(13) Then
                    sVnCode = sVnCode + Chr(13)
                Else
                    If ch = Chr(10) Then
                        sVnCode = sVnCode + Chr(10)
                    Else
                        ' Same positional pairing, looked up in the opposite direction.
                        Dim index As Object = InStr(UVowels, ch)
                        ' Not a Vietnamese characters
                        If index <= 0 Then
                            sVnCode = sVnCode + ch
                        Else
                            sVnCode = sVnCode + Mid(Vowels, index, 1)
                        End If
                    End If
                End If
            Next
            Return sVnCode
        Catch ex As Exception
            Return ""
        End Try
    End Function

    'Chuyen doi ma TCVNtoUnicode
    Private Sub TCVN2Unicode(ByRef ds As DataSet)
        ' An exception is swallowed, leaving tables and rows converted before it already changed.
        Try
            For t As Integer = 0 To ds.Tables.Count - 1
                With ds.Tables(t)
                    For c As Integer = 0 To .Columns.Count - 1
                        ' Only columns typed System.String are rewritten; other columns stay
                        ' untouched.
                        If .Columns(c).DataType.FullName = "System.String" Then
                            For Each r As DataRow In .Rows
                                r(c) = ConvertTCVN_Unicode(ModMain.IsNull(r(c), ""))
                            Next
                        End If
                    Next
                End With
            Next
        Catch ex As Exception
        End Try

    End Sub
End Class
