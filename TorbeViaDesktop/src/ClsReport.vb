Imports CrystalDecisions.CrystalReports.Engine
''' <summary>
''' Opens the Crystal report files under Reports\ and fills their parameter fields.
''' </summary>
Public Class ClsReport
    ''' <summary>
    ''' The report document loaded from sFile; Nothing when it cannot be loaded (told to the user
    ''' when fShowError).
    ''' </summary>
    Public Function InitReport(ByVal sFile As String, ByVal fShowError As Boolean) As ReportDocument
        Dim rpt As New ReportDocument
        Try
            rpt.Load(sFile)
            Return rpt
        Catch ex As Exception
            If fShowError Then ShowMsg(ex.Message, m_MsgCaption)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Sets the report's parameter fields in their order: the first value to parameter 0, the next
    ''' to parameter 1 and so on.
    ''' </summary>
    Public Sub SetParameter(ByVal rpt As ReportDocument, ByVal ParamArray Values() As Object)
        For i As Integer = 0 To Values.Length - 1
            rpt.SetParameterValue(i, Values(i))
        Next
    End Sub
End Class
