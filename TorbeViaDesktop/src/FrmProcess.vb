''' <summary>
''' The progress window the long lists and reports show while they load: the one of the report
''' library (its Title is the text on the bar).
''' </summary>
Public Class FrmProcess
    Inherits TorbeVia.Reports.FrmProcess
End Class
