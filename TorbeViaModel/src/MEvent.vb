''' <summary>
''' One entry of the event log PR_Events. An empty ID means a new entry (DALEvent.UPDATEDB inserts
''' it and assigns the ID).
''' </summary>
Public Class MEvent
    Public Property ID As String = ""
    Public Property DayMonth As Date = Now
    Public Property TypeID As Integer = 0
    Public Property UID As String = ""
    Public Property Desc As String = ""
    Public Property Note As String = ""
    Public Property IDSort As Double = 0
    Public Property sTask As String = ""
End Class
